' Loads sales returns into the DG grid when B_LOAD_RETURNS is clicked. It picks one of four SQL
' texts by radio button: services, gold or diamonds, gems, or all kinds combined. Each branch
' joins a fixed SELECT with one clause for each filter control that has text, builds cmd over the
' shared con, passes it to Add_Return_Filter_Parameters to declare the @ values, and fills a new
' DataTable through adp. The sql, cmd, adp and con fields are reused by every branch and
' overwritten on each click. After binding, the handler formats columns, sizes the picture column
' when there is one, and may hide P_Details.
Imports System.Data.SqlClient
Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds one of four return queries, chosen by the selected radio button, and adds a condition
    ''' for each non-empty filter control. It then fills the grid. Services, gold/diamonds and gems
    ''' each query their own rows, and the last branch joins all three with UNION ALL.
    ''' </summary>
    Private Sub B_LOAD_RETURNS_Click(sender As Object, e As EventArgs) Handles B_LOAD_RETURNS.Click
        ' The If chain is tested in order, so the first checked button decides the query. The
        ' final Else runs when none of services, gold, diamonds or gems is checked. Service rows
        ' are matched on od.Inventory_Type = 'SERVICE'.
        If RB_Services.Checked Then
            ' Returned quantity, price and cost are multiplied by -1 so that returns show as
            ' negative amounts. For example, price 500 and cost 300 give Revenue (500 - 300) * -1
            ' = -200.
            sql = " select  Od.Barcode,C1.Name,ord.Return_Number,Orr.Entry_Date as [Date],'SERVICE',
       ord.qty*(-1) as [qty],ord.Final_Price*(-1) as [Final_Price], 
       ord.total_Cost*(-1) as [Total_Cost],
(ord.Final_Price- ord.total_Cost)*(-1) as [Revenue],
                    case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) 
            when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) 
           when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) 
        when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) 
        when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) 
        when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750)
        Else '0' End as [Weight 18K]
        "
            ' Here the picture column is named [Image], not Image_DB, so the image sizing after
            ' the branches does not apply to service rows.
            If CB_With_Images.Checked Then
                ' The constant is written into the SQL as a literal and cast to varbinary(max), so
                ' every service row carries the same bytes in its [Image] column.
                sql += " ,
        CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image]
"
            End If
            ' The FROM clause ties each return line (ord) to the sold order line (od), its order
            ' header (O) and the return header (orr). C1 is the client on the original order and
            ' C2 is the client on the return, shown as Return Client. Only lines whose ord and od
            ' Delete_Flag are '0' are kept, and ord.Entry_Date must equal orr.Entry_Date. The date
            ' range is tested on the return header's Entry_Date, not the sale date, so a sale made
            ' last year and returned today falls in today's range.
            sql += " 
                                                

 ,Orr.Source,C2.Name as [Return Client]
from Order_Main O
JOIN Order_Details OD ON OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID
JOIN ORder_return_details ord ON ord.OD_ID=od.ID 
JOIN Order_Return orr On  orr.return_number =ord.return_number
JOIN Clients C1 ON C1.ID=o.C_ID
JOIN Clients C2 On orr.C_ID=C2.ID
Left Join Inventory i on I.ID= od.Stock_ID 
        where  ord.delete_Flag='0' and  orr.return_number =ord.return_number  
and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type ='SERVICE'         
and ord.Entry_Date=orr.Entry_Date      and ord.OD_ID=od.ID
       and Orr.Entry_Date between @Date_From and @Date_To
       and od.delete_Flag='0'  "


            ' Every filter follows one pattern: a clause is appended only when its control's text
            ' is not empty, and the value reaches SQL as a named parameter, not inside the string.
            ' An empty control therefore widens the result instead of matching blank values. The
            ' clauses are joined with AND, so each added filter can only narrow the rows.
            If T_Invoice_Number.Text <> "" Then

                sql += " and ord.Return_Number = @Return_Number "
            End If


            If CB_Stock_Type.Text <> "" Then
                sql += " And od.Stock_Type=@Stock_Type "
            End If

            If T_Description_Filter.Text <> "" Then
                ' The wildcards are joined on the server, so typing ring matches any description
                ' that contains ring. Any % or _ the user types is passed through and also acts as
                ' a LIKE wildcard.
                sql += " and  od.description Like '%' + @Description + '%' "

            End If

            If T_REMARKS.Text <> "" Then
                sql += " and o.Remarks like  '%' + @Remarks + '%' "

            End If
            If CB_Warehouse.Text <> "" Then
                ' The warehouse is tested on the return line (ord), not on the original sold line.
                sql += " and ord.Warehouse=@Warehouse "
            End If
            If CB_Item_Type.Text <> "" Then
                ' Item type and origin are Inventory columns. Under the LEFT JOIN, a service line
                ' with no inventory row has null here, so it is dropped once either filter is set.
                sql += " And i.G_Item_Type=@Item_Type "
            End If
            If CB_Origin.Text <> "" Then
                sql += " And i.Origin=@Origin "
            End If
            '////////////////////////////////////////// Filters 2
            If CB_Other1.Text <> "" Then
                ' Other1 and Other2 must match exactly, while Other3 and Other4 below are
                ' substring searches on the same Inventory row.
                sql += " And I.Other1 =@Other1 "
            End If
            If CB_Other2.Text <> "" Then
                sql += " And I.Other2 =@Other2 "
            End If
            If T_Other3.Text <> "" Then
                sql += "  And I.Other3 like '%' + @Other3 + '%' "
            End If
            If T_Other4.Text <> "" Then
                sql += "  And I.Other4 like '%' + @Other4 + '%' "
            End If
            ' @Source is compared with the return header's Source, the same column the result
            ' shows.
            If T_SALES_SOURCE.Text <> "" Then
                sql += " and Orr.Source= @Source "
            End If


            ' Add_Return_Filter_Parameters must run after cmd is created and before the fill,
            ' because it declares every @ name the SQL may contain. The adapter wraps this same
            ' cmd object, so a CommandTimeout set afterwards still applies to the fill.
            cmd = New SqlClient.SqlCommand(sql, con)
            Add_Return_Filter_Parameters(cmd)
            adp = New SqlClient.SqlDataAdapter(cmd)
            ' CommandTimeout is in seconds, so the query may run for up to six minutes before the
            ' client stops waiting.
            cmd.CommandTimeout = 360
            cmd.CommandTimeout = 360
            Dim dt As New DataTable
            ' The connection opens here and closes in Finally, so it is released even if the query
            ' throws. The exception then leaves the handler before DataSource is set, and the grid
            ' keeps its previous contents.
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            ' Binding the new DataTable replaces whatever result the grid showed before. The
            ' formats below are set after the bind so that they apply to this result's columns.
            DG.DataSource = dt
            ' The first row's selection is cleared so no row is highlighted after a load.
            DG.Rows(0).Selected = False
            ' N2 shows two decimals with group separators in the current culture, so 12.3456
            ' displays as 12.35. Only the display is rounded.
            DG.Columns("Weight 18K").DefaultCellStyle.Format = "N2"
            If Frm_Main.Gen_Show_Cost_Price = "OFF" Then P_Details.Visible = False

        ElseIf RB_GOLD.Checked Or RB_Diamonds.Checked Then

            ' The gold weight is multiplied by the Frm_Main value for the line's stock type and
            ' divided by 750. These values are concatenated into the SQL text, not passed as
            ' parameters. For example, a configured value of 600 and a Weight_Gold of 10 give
            ' 10*600/750 = 8, and the outer *(-1) makes it -8. Stock types other than the six
            ' listed give '0'.
            sql = "select  Od.Barcode,C1.Name,ord.Return_Number,Orr.Entry_Date as [Date],I.Category,
             ord.qty*(-1) as [QTY],ord.Final_Price*(-1) AS [Final_Price],
               ord.total_Cost*(-1) as [Total_Cost],
(ord.Final_Price- ord.total_Cost)*(-1) as [Revenue],
                (case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End ) *(-1) as [Weight 18K] ,I.External_Ref_Number as [External Ref#]
                ,C1.Mobile       
             "
            ' With images, I.Image_DB is added before Source under its own name. The sizing block
            ' after the branches looks for exactly this column name.
            If CB_With_Images.Checked Then
                sql &= "  
        ,I.Image_DB "
            End If
            ' Unlike the services query, Inventory is joined with an inner JOIN, so order lines
            ' whose Stock_ID has no Inventory row are left out. od.Inventory_Type only excludes
            ' 'Stones'. The gold or diamond split comes from I.Inventory_Type further down.
            sql &= "   
              ,Orr.Source,C2.Name as [Return Client]
from Order_Main O
JOIN Order_Details OD ON OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID
JOIN ORder_return_details ord ON ord.OD_ID=od.ID 
JOIN Order_Return orr On  orr.return_number =ord.return_number
JOIN Clients C1 ON C1.ID=o.C_ID
JOIN Clients C2 On orr.C_ID=C2.ID
Join Inventory i on I.ID= od.Stock_ID 
where  I.ID= od.Stock_ID         and ord.delete_Flag='0' and  orr.return_number =ord.return_number  
and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type <>'Stones'         
and ord.Entry_Date=orr.Entry_Date      and ord.OD_ID=od.ID
               and Orr.Entry_Date between @Date_From and @Date_To
               and od.delete_Flag='0'  "


            ' The barcode must match exactly. Unlike the description filter, no wildcards are
            ' added.
            If T_Barcode_Filter.Text <> "" Then
                sql += " and od.barcode = @Barcode "
            End If
            If CB_S_Category.Text <> "" Then

                ' The test is on the combo's text, but the condition compares od.CT_ID with the
                ' CT_ID field. The helper sends that field only under the same non-empty test.
                sql += " and od.CT_ID=@CT_ID "
            End If

            If T_SALES_SOURCE.Text <> "" Then
                sql += " and Orr.Source= @Source "
            End If
            If T_Invoice_Number.Text <> "" Then

                sql += " and ord.Return_Number = @Return_Number "
            End If
            If CB_Collection.Text <> "" Then

                ' Collection and Location are Inventory columns. They can be filtered here because
                ' this query inner joins Inventory.
                sql += " And I.Collection=@Collection "
            End If
            If CB_Location.Text <> "" Then
                sql += " and I.Location= @Location "
            End If
            If CB_Item_Type.Text <> "" Then
                sql += " And i.G_Item_Type=@Item_Type "
            End If
            If CB_Origin.Text <> "" Then
                sql += " And i.Origin=@Origin "
            End If
            If CB_Stock_Type.Text <> "" Then
                sql += " And od.Stock_Type=@Stock_Type "
            End If
            If T_Model.Text <> "" Then
                sql += " and I.Model like '%' + @Model + '%' "

            End If
            If T_REMARKS.Text <> "" Then
                sql += " and o.Remarks like  '%' + @Remarks + '%' "

            End If
            ' Gold and diamond returns share this query and differ only by the inventory types
            ' allowed here.
            If RB_GOLD.Checked Then
                ' For example, an inventory row typed 'Gold PO' or 'Purchase Order' is listed only
                ' with RB_GOLD, and one typed 'Diamond PO' only with RB_Diamonds. A row of any
                ' other type appears in neither.
                sql += " and (I.Inventory_Type = 'Purchase Order' or I.Inventory_Type = 'Gold PO' )"
            Else
                sql += " and (I.Inventory_Type = 'Diamond PO' )"
            End If
            If CB_Supplier.Text <> "" Then
                ' The supplier filter compares od.S_ID with the S_ID field, which the helper adds
                ' only when CB_Supplier has text.
                sql += " and od.S_ID=@S_ID "
            End If
            If T_Description_Filter.Text <> "" Then
                sql += " and  od.description Like '%' + @Description + '%' "

            End If
            If CB_Warehouse.Text <> "" Then
                sql += " and ord.Warehouse=@Warehouse "
            End If
            '////////////////////////////////////////// Filters 2
            If CB_Other1.Text <> "" Then
                sql += " And I.Other1 =@Other1 "
            End If
            If CB_Other2.Text <> "" Then
                sql += " And I.Other2 =@Other2 "
            End If
            If T_Other3.Text <> "" Then
                sql += "  And I.Other3 like '%' + @Other3 + '%' "
            End If
            If T_Other4.Text <> "" Then
                sql += "  And I.Other4 like '%' + @Other4 + '%' "
            End If
            ' Execution follows the same order as in the services branch: build the command,
            ' declare the parameters, then open, fill and close.
            cmd = New SqlClient.SqlCommand(sql, con)
            Add_Return_Filter_Parameters(cmd)
            adp = New SqlClient.SqlDataAdapter(cmd)
            cmd.CommandTimeout = 360
            cmd.CommandTimeout = 360
            Dim dt As New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            DG.DataSource = dt
            DG.Rows(0).Selected = False
            DG.Columns("Weight 18K").DefaultCellStyle.Format = "N2"

        ElseIf RB_Gems.Checked Then


            ' Gem returns are joined to Stones_Inventory instead of Inventory. This result has no
            ' Weight 18K or image column, so no weight format is set for it below.
            sql = " select  Od.Barcode,C1.Name,ord.Return_Number,Orr.Entry_Date as [Date],I.Category,
    ord.qty*(-1) as [QTY],ord.Final_Price*(-1) as [FINAL_PRICE], 
         ord.total_Cost*(-1) as [TOTAL_COST],(ord.Final_Price- ord.total_Cost) * (-1) as [Revene] ,Orr.Source,C2.Name as [Return Client]
  from Order_Main O
JOIN Order_Details OD ON OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID
JOIN ORder_return_details ord ON ord.OD_ID=od.ID 
JOIN Order_Return orr On  orr.return_number =ord.return_number
JOIN Clients C1 ON C1.ID=o.C_ID
JOIN Clients C2 On orr.C_ID=C2.ID
Join Stones_Inventory i on I.ID= od.Stock_ID 
      
where  I.ID= od.Stock_ID         and ord.delete_Flag='0' and  orr.return_number =ord.return_number  
and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type ='Stones'         
and ord.Entry_Date=orr.Entry_Date      and ord.OD_ID=od.ID  
       and Orr.Entry_Date between @Date_From and @Date_To
       and od.delete_Flag='0'  "


            ' The gem query checks only filters on order, detail and return columns. While gems is
            ' selected, CB_Collection, CB_Location, CB_Item_Type, CB_Origin, T_Model,
            ' CB_PRICE_RANGE, CB_Other1, CB_Other2, T_Other3 and T_Other4 have no effect, even
            ' when filled.
            If T_Barcode_Filter.Text <> "" Then
                sql += " and od.barcode = @Barcode "
            End If


            If CB_Stock_Type.Text <> "" Then
                sql += " And od.Stock_Type=@Stock_Type "
            End If
            If CB_S_Category.Text <> "" Then

                sql += " and od.CT_ID=@CT_ID "
            End If
            If T_Invoice_Number.Text <> "" Then

                sql += " and ord.Return_Number = @Return_Number "
            End If
            If CB_Supplier.Text <> "" Then
                sql += " and od.S_ID=@S_ID "
            End If
            If T_SALES_SOURCE.Text <> "" Then
                sql += " and Orr.Source= @Source "
            End If
            If T_REMARKS.Text <> "" Then
                sql += " and o.Remarks like  '%' + @Remarks + '%' "

            End If
            If T_Description_Filter.Text <> "" Then
                sql += " and  od.description Like '%' + @Description + '%' "

            End If

            If CB_Warehouse.Text <> "" Then
                sql += " and ord.Warehouse=@Warehouse "
            End If

            cmd = New SqlClient.SqlCommand(sql, con)
            Add_Return_Filter_Parameters(cmd)
            adp = New SqlClient.SqlDataAdapter(cmd)
            cmd.CommandTimeout = 360
            cmd.CommandTimeout = 360
            Dim dt As New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            DG.DataSource = dt
            DG.Rows(0).Selected = False

        Else

            ' This branch returns all three kinds of line in one result. Its first part takes
            ' lines whose od.Inventory_Type is neither 'Stones' nor 'SERVICE', inner joined to
            ' Inventory, and the service and stone parts follow. The three type tests do not
            ' overlap, so each return line falls in at most one part. A line whose
            ' od.Inventory_Type is null matches none of them.
            sql = "Select  Od.Barcode,C1.Name,ord.Return_Number,Orr.Entry_Date as [Date],I.Category,
       ord.qty*(-1) as [Qty],ord.Final_Price*(-1) as [Final_Price], 
       ord.total_Cost*(-1) as [Total_Cost],(ord.Final_Price - ord.total_Cost)*(-1) as [Revenue],
         (case od.Stock_Type 
            when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End ) *(-1) as [Weight 18K]
            ,I.External_Ref_Number as [External Ref#]
              ,C1.Mobile        
             "
            If CB_With_Images.Checked Then
                sql &= "  
        ,I.Image_DB "
            End If
            sql &= "    ,Orr.Source,C2.Name as [Return Client]
from Order_Main O
JOIN Order_Details OD ON OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID
JOIN ORder_return_details ord ON ord.OD_ID=od.ID 
JOIN Order_Return orr On  orr.return_number =ord.return_number
JOIN Clients C1 ON C1.ID=o.C_ID
JOIN Clients C2 On orr.C_ID=C2.ID
Join Inventory i on I.ID= od.Stock_ID 


where I.ID= od.Stock_ID         and ord.delete_Flag='0' and  orr.return_number =ord.return_number  
and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type <>'Stones' and od.Inventory_Type <>'SERVICE'          
and ord.Entry_Date=orr.Entry_Date      and ord.OD_ID=od.ID  
       and Orr.Entry_Date between @Date_From and @Date_To
       and od.delete_Flag='0'  "
            ' Filters appended from here up to the first UNION ALL narrow only this first part.
            ' The service and stone parts repeat a smaller set of them below.
            If T_Barcode_Filter.Text <> "" Then
                sql += " and od.barcode = @Barcode "
            End If
            If T_Model.Text <> "" Then
                sql += " and I.Model like '%' + @Model + '%' "

            End If

            If T_Invoice_Number.Text <> "" Then

                sql += " and ord.Return_Number = @Return_Number "
            End If
            If T_SALES_SOURCE.Text <> "" Then
                sql += " and Orr.Source= @Source "
            End If
            If CB_S_Category.Text <> "" Then

                sql += " and od.CT_ID=@CT_ID "
            End If
            If T_REMARKS.Text <> "" Then
                sql += " and o.Remarks like  '%' + @Remarks + '%' "

            End If
            If CB_Supplier.Text <> "" Then
                sql += " and od.S_ID=@S_ID "
            End If
            ' This price filter is only inside the first part of the union, so service and stone
            ' rows are not limited by price.
            If CB_PRICE_RANGE.Text <> "" Then
                sql += " And Final_Price BETWEEN @Price_From and @Price_To "
            End If
            If T_Description_Filter.Text <> "" Then
                sql += " and  od.description Like '%' + @Description + '%' "

            End If
            If CB_Location.Text <> "" Then
                sql += " and I.Location= @Location "
            End If

            If CB_Collection.Text <> "" Then

                sql += " And I.Collection=@Collection "
            End If
            If CB_Warehouse.Text <> "" Then
                sql += " and ord.Warehouse=@Warehouse "
            End If
            If CB_Stock_Type.Text <> "" Then
                sql += " And od.Stock_Type=@Stock_Type "
            End If
            '////////////////////////////////////////// Filters 2
            If CB_Other1.Text <> "" Then
                sql += " And I.Other1 =@Other1 "
            End If
            If CB_Other2.Text <> "" Then
                sql += " And I.Other2 =@Other2 "
            End If
            If T_Other3.Text <> "" Then
                sql += "  And I.Other3 like '%' + @Other3 + '%' "
            End If
            If T_Other4.Text <> "" Then
                sql += "  And I.Other4 like '%' + @Other4 + '%' "
            End If

            '////////////////////////////////////////

            sql += " UNION ALL select  Od.Barcode,C1.Name,ord.Return_Number,Orr.Entry_Date as [Date],'SERVICE',
       ord.qty*(-1),ord.Final_Price*(-1), 
       ord.total_Cost*(-1),(ord.Final_Price - ord.total_Cost)*(-1),
                  case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) 
            when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) 
           when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) 
        when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) 
        when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) 
        when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750)
        Else '0' End as [Weight 18K] ,''   ,C1.Mobile"
            ' The picture column is added to every part of the union under the same condition, so
            ' the column counts stay equal whether or not images are requested. The fixed
            ' varbinary constant gives service rows a value of the same type as I.Image_DB.
            If CB_With_Images.Checked Then
                sql += " ,
        CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image]
"
            End If
            ' The service part fills External Ref# with '' and keeps C1.Mobile. This gives it 14
            ' columns, or 15 with images, which line up position by position with the first part.
            ' Like the services branch, it uses a LEFT JOIN to Inventory.
            sql += " 
            
             ,Orr.Source ,C2.Name as [Return Client]
from Order_Main O
JOIN Order_Details OD ON OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID
JOIN ORder_return_details ord ON ord.OD_ID=od.ID 
JOIN Order_Return orr On  orr.return_number =ord.return_number
JOIN Clients C1 ON C1.ID=o.C_ID
JOIN Clients C2 On orr.C_ID=C2.ID
Left Join Inventory i on I.ID= od.Stock_ID 
        where  ord.delete_Flag='0' and  orr.return_number =ord.return_number  
and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type ='SERVICE'         
and ord.Entry_Date=orr.Entry_Date      and ord.OD_ID=od.ID
       and Orr.Entry_Date between @Date_From and @Date_To
       and od.delete_Flag='0'  "

            ' Each union part gets only the filters whose columns exist in its tables. A filter
            ' that is absent from a part does not narrow that part's rows.
            If T_Invoice_Number.Text <> "" Then

                sql += " and ord.Return_Number = @Return_Number "
            End If
            If T_Description_Filter.Text <> "" Then
                sql += " and  od.description Like '%' + @Description + '%' "

            End If
            If T_REMARKS.Text <> "" Then
                sql += " and o.Remarks like  '%' + @Remarks + '%' "

            End If
            If CB_Warehouse.Text <> "" Then
                sql += " and ord.Warehouse=@Warehouse "
            End If
            If CB_Stock_Type.Text <> "" Then
                sql += " And od.Stock_Type=@Stock_Type "
            End If
            ' Stone rows come from Stones_Inventory and have no gold weight, so '0' fills the
            ' Weight 18K position.
            sql += " UNION ALL select  Od.Barcode,C1.Name,ord.Return_Number,Orr.Entry_Date as [Date],I.Category,
       ord.qty*(-1),ord.Final_Price*(-1), 
              ord.total_Cost*(-1),(ord.Final_Price- ord.total_Cost)*(-1),'0',''   ,C1.Mobile"
            If CB_With_Images.Checked Then
                sql += " ,
        CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image]
"
            End If
            ' The stone part joins Stones_Inventory with an inner JOIN, so I.Category here is the
            ' stone inventory's category, and only lines with od.Inventory_Type = 'Stones'
            ' qualify.
            sql += " 
            
       ,Orr.Source ,C2.Name as [Return Client]
from Order_Main O
JOIN Order_Details OD ON OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID
JOIN ORder_return_details ord ON ord.OD_ID=od.ID 
JOIN Order_Return orr On  orr.return_number =ord.return_number
JOIN Clients C1 ON C1.ID=o.C_ID
JOIN Clients C2 On orr.C_ID=C2.ID
Join Stones_Inventory i on I.ID= od.Stock_ID 
where  I.ID= od.Stock_ID         and ord.delete_Flag='0' and  orr.return_number =ord.return_number  
and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type ='Stones'         
and ord.Entry_Date=orr.Entry_Date      and ord.OD_ID=od.ID 
       and Orr.Entry_Date between @Date_From and @Date_To
       and od.delete_Flag='0'  "

            ' As in the gems branch, this part applies only filters on detail, order and return
            ' columns. Inventory-side filters such as Collection, Model or Location are never
            ' added to it.
            If T_Barcode_Filter.Text <> "" Then
                sql += " and od.barcode = @Barcode "
            End If
            If CB_S_Category.Text <> "" Then

                sql += " and od.CT_ID=@CT_ID "
            End If
            If CB_Supplier.Text <> "" Then
                sql += " and od.S_ID=@S_ID "
            End If
            If T_Description_Filter.Text <> "" Then
                sql += " and  od.description Like '%' + @Description + '%' "

            End If
            If T_Invoice_Number.Text <> "" Then
                sql += " and ord.Return_Number = @Return_Number "

            End If

            If CB_Warehouse.Text <> "" Then
                sql += " and ord.Warehouse=@Warehouse "
            End If
            If CB_Stock_Type.Text <> "" Then
                sql += " And od.Stock_Type=@Stock_Type "
            End If
            If T_REMARKS.Text <> "" Then
                sql += " and o.Remarks like  '%' + @Remarks + '%' "

            End If
            ' All three parts form one command and share one parameter set. A name such as
            ' @Warehouse that appears in several parts is bound once and compared in each of them.
            cmd = New SqlClient.SqlCommand(sql, con)
            Add_Return_Filter_Parameters(cmd)
            ' Only this branch's SQL can contain @Price_From and @Price_To, so the price range is
            ' added here and not in Add_Return_Filter_Parameters. The bounds are read from the
            ' From_Value and To_Value fields of the selected range item.
            If CB_PRICE_RANGE.Text <> "" Then
                ' The bounds are sent as strings, and SQL Server converts them when it compares
                ' them with the numeric Final_Price. BETWEEN includes both ends, so a range of 100
                ' to 500 keeps a price of exactly 500.
                cmd.Parameters.AddWithValue("@Price_From", CB_PRICE_RANGE.SelectedItem("From_Value").ToString)
                cmd.Parameters.AddWithValue("@Price_To", CB_PRICE_RANGE.SelectedItem("To_Value").ToString)
            End If
            adp = New SqlClient.SqlDataAdapter(cmd)
            cmd.CommandTimeout = 360
            cmd.CommandTimeout = 360
            Dim dt As New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            DG.DataSource = dt
            ' Mono's grid makes no column for a byte() field (Windows makes an image column at 12): add it empty.
            If CB_With_Images.Checked Then Cls_Grid_Picture_Column.Add(DG, "Image_DB")

            ' The column names come from the first SELECT, so these names apply to the whole union
            ' result.
            DG.Columns("Weight 18K").DefaultCellStyle.Format = "N2"
            ' Only the display is rounded. For example, -1234.567 shows as -1,234.57 in an en-US
            ' culture, while the DataTable keeps the full value.
            DG.Columns("Final_Price").DefaultCellStyle.Format = "N2"
            DG.Columns("Total_Cost").DefaultCellStyle.Format = "N2"
            DG.Columns("Revenue").DefaultCellStyle.Format = "N2"
            If CB_With_Images.Checked Then
                DG.Columns("Image_DB").Width = 150
                DG.RowTemplate.Height = 110

            End If

            DG.Rows(0).Selected = False
        End If
        ' Contains guards against results with no Image_DB column: the gems query and the services
        ' query, which names its picture column [Image]. Byte-array columns are bound as image
        ' columns, which allows the cast.
        If CB_With_Images.Checked AndAlso DG.Columns.Contains("Image_DB") Then
            DG.Columns("Image_DB").Width = 150
            DG.RowTemplate.Height = 110
            CType(DG.Columns("Image_DB"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        End If

        ' When cost display is turned off, the details panel is hidden after every load, whichever
        ' branch ran.
        If Frm_Main.Gen_Show_Cost_Price = "OFF" Then P_Details.Visible = False
    End Sub

    ''' <summary>
    ''' Adds the same parameter set to every branch's command, whether or not that branch's SQL
    ''' refers to each one. Unreferenced parameters are declared but not used.
    ''' </summary>
    Private Sub Add_Return_Filter_Parameters(command As SqlCommand)
        ' Every value here comes from a control's Text, so AddWithValue sends it as an nvarchar
        ' string. An empty control yields an empty string that no clause reads, because each
        ' clause is appended only for non-empty text.
        command.Parameters.AddWithValue("@Return_Number", T_Invoice_Number.Text)
        command.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type.Text)
        command.Parameters.AddWithValue("@Description", T_Description_Filter.Text)
        command.Parameters.AddWithValue("@Remarks", T_REMARKS.Text)
        command.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        command.Parameters.AddWithValue("@Item_Type", CB_Item_Type.Text)
        command.Parameters.AddWithValue("@Origin", CB_Origin.Text)
        command.Parameters.AddWithValue("@Other1", CB_Other1.Text)
        command.Parameters.AddWithValue("@Other2", CB_Other2.Text)
        command.Parameters.AddWithValue("@Other3", T_Other3.Text)
        command.Parameters.AddWithValue("@Other4", T_Other4.Text)
        ' @Source is compared with Orr.Source, the return header's source, in every branch that
        ' uses it.
        command.Parameters.AddWithValue("@Source", T_SALES_SOURCE.Text)
        command.Parameters.AddWithValue("@Barcode", T_Barcode_Filter.Text)
        command.Parameters.AddWithValue("@Collection", CB_Collection.Text)
        command.Parameters.AddWithValue("@Location", CB_Location.Text)
        command.Parameters.AddWithValue("@Model", T_Model.Text)
        ' The times make BETWEEN run from the start of the From day to the last whole second of
        ' the To day. The values are sent as dates, not as text.
        command.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
        command.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        ' @CT_ID and @S_ID are added only when their combo box has text, which is the same
        ' condition that puts them into the SQL. The two checks must stay in step, or a query
        ' refers to an undeclared parameter.
        If CB_S_Category.Text <> "" Then
            ' CT_ID and S_ID are fields of the form, not control text. Convert.ToString sends them
            ' as strings, and the server converts them when it compares them with od.CT_ID and
            ' od.S_ID.
            command.Parameters.AddWithValue("@CT_ID", Convert.ToString(CT_ID))
        End If
        If CB_Supplier.Text <> "" Then
            command.Parameters.AddWithValue("@S_ID", Convert.ToString(S_ID))
        End If
    End Sub

End Class
