' Builds and runs one SQL Server query that groups inventory by selling-price range, counting
' units and summing gold weight for each range defined in setup_price_range, then shows the totals
' in the DG grid. The Button8 handler assembles the query text branch by branch. Four Purchase
' Order branches compute each row's selling price inline from labour, karat-adjusted gold weight,
' silver weight and margin, split by currency flag and by Piece or Bulk item type. Two more
' branches use the stored T_Total_Selling for Gold PO, Diamond PO and Production rows. Every
' branch gets the same optional form filters, and an outer query regroups the unioned rows by
' range; rates and karat values from Frm_Main are written into the text, while form filter values
' are sent as SqlCommand parameters.
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports System.ComponentModel

Imports System.Data.DataTable
Imports System.Data.OleDb

Partial Public Class Frm_Reports_Inventory_New
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs when the report button is clicked. The only validation is that the quantity-limit
    ''' option needs T_NUM filled. Otherwise the whole query is rebuilt in Sql, run on con through
    ''' cmd and adp, and bound to DG. Nothing carries over between clicks, so each run reflects the
    ''' current control values and Frm_Main settings.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Clear_Fields()
        ' Clear_Fields has already run at this point, so it runs even when the message is shown
        ' and no query follows. The check is needed because the later "Qty <= @Num" condition
        ' binds T_NUM.Text as it stands.
        If RB_QTY_Less_1.Checked And T_NUM.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Qty is mandatory")
        Else
            ' First branch: secondary-currency Purchase Order pieces. Inventory is cross-joined
            ' with setup_price_range, and the WHERE keeps only pairs where the computed price lies
            ' between from_value and to_value. Each item therefore lands in the range that
            ' contains its price, and an item that matches no range drops out. TotalWeight adds
            ' the loss percentage to the gold weight: 10 g with G_Loss 5 gives 10.5 g. Because
            ' this branch is fixed to Piece, the weight is not multiplied by qty.
            Sql =
    " Select Temp.Range, Sum(Temp.TotalCount) as [TotalCount],sum(Temp.TotalWeight) as [TotalWeight] from (" &
    " Select s.Range as [Range],sum(Qty) as [TotalCount], Sum(case when  G_Item_Type = 'Piece' then (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss) else (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss)*qty End) as [TotalWeight]
        From Inventory I , setup_price_range s Where delete_flag ='0' and Inventory_Type in ('Purchase Order') 
            and Secondary_Currency_Flag ='1'  and G_Item_Type = 'Piece' 
  And "


            ' Secondary-currency items store labour in the other currency. The setting decides
            ' whether LBP_RATE_SELL multiplies or divides it into the selling currency. The rate
            ' scales the labour terms of the base and of the margin part alike.
            If Frm_Main.Currency_Control = "Multiply" Then
                ' The price is base + base*0.01*G_Margin_Profit, with the base written out twice
                ' in full. The base is labour per gram * weight * qty, plus fixed labour * qty,
                ' plus 18K-equivalent gold weight * Gold_Selling_18K, plus silver weight *
                ' Silver_925_Selling. Karat gold is scaled to 18K by fineness over 750, so 10 g of
                ' 10K counts as 10*417/750 ≈ 5.56 g. For 9K, 14K, 21K, 22K and 24K the numerator
                ' comes from Frm_Main settings, and stock types not listed add no metal value.
                ' Example: a base of 1000 with margin 20 gives 1200.
                Sql += " ((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ " &
                    "(case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
            Else
                ' This is the same formula as the Multiply branch, except the rate divides the
                ' labour terms. With labour 5 per gram and LBP_RATE_SELL 2, Multiply gives 10 per
                ' gram and this branch gives 2.5. For 4 g and qty 1, that is 40 versus 10 of
                ' labour before metal and margin.
                Sql += " ((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ " &
                    "(case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
            End If

            ' BETWEEN includes both bounds. A price exactly equal to a boundary shared by two
            ' ranges matches both range rows and is counted in each of them.
            Sql += "  BETWEEN s.from_value  and  s.to_value"

            ' Each optional filter is appended only when its control has text, and it refers to a
            ' named parameter that is bound after the text is complete. Every union branch has its
            ' own WHERE, so this list is repeated in each one. A filter added to one branch limits
            ' only that branch's rows.
            If CB_Warehouse.Text <> "" Then Sql += " And warehouse=@Warehouse "
            If CB_COLOR.Text <> "" Then Sql += " And G_Color=@Color "
            If CB_Origin.Text <> "" Then Sql += " And  Origin=@Origin "
            If CB_Collection.Text <> "" Then Sql += " And Collection=@Collection "
            If CB_Item_Type.Text <> "" Then Sql += " And G_Item_Type=@ItemType "
            ' MySupplierFilter is read right after Filter_My_Suppliers is called. It is added as
            ' SQL text rather than as a parameter.
            If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
                Filter_My_Suppliers()
                Sql += MySupplierFilter
            End If
            If CB_Group.Text <> "" Then Sql += " and Item_Group= @Group "
            If CB_Inventory_Type.Text <> "" Then Sql += " And Inventory_Type=@InventoryType "

            ' This branch already fixes Secondary_Currency_Flag to '1' in its base WHERE. With
            ' RB_Curr_Prim checked, the branch would need the flag to be both '1' and '0', so it
            ' returns no rows. These radio buttons therefore act by switching whole branches off.
            If RB_Curr_Sec.Checked = True Then
                Sql += " and Secondary_Currency_Flag='1' "
            ElseIf RB_Curr_Prim.Checked = True Then
                Sql += " and Secondary_Currency_Flag='0' "
            End If

            If T_S_REF_NUMBER.Text <> "" Then Sql += "  And Barcode = @Barcode "
            If T_S_SIZE.Text <> "" Then Sql += " And G_Size=@Size "

            ' The All choice adds nothing. The base WHERE here already requires 'Purchase Order',
            ' so choosing Diamond empties this branch and choosing Gold repeats a condition that
            ' is already present.
            If RB_Inventory_Type_All.Checked = True Then
            ElseIf RB_Inventory_Type_Diamond.Checked = True Then
                Sql += " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked = True Then
                Sql += " and Inventory_Type in ('Purchase Order')"
            End If
            If T_Model.Text <> "" Then Sql += "  And Model like '%' + @Model + '%' "
            If CB_Other1.Text <> "" Then Sql += " And Other1 =@Other1 "
            If CB_Other2.Text <> "" Then Sql += " And Other2 =@Other2 "
            If CB_Other3.Text <> "" Then Sql += "  And Other3 like '%' + @Other3 + '%' "
            If T_Other4.Text <> "" Then Sql += "  And Other4 like '%' + @Other4 + '%' "
            ' The dates are bound later with whole-day times appended, so the range includes
            ' entries made at any time on the end day.
            If CB_ALL_DATES.Checked = False Then Sql += "  and entry_date between @DateFrom and @DateTo "
            If CT_ID <> "" Then Sql += " and CT_ID =@CT_ID "
            If S_ID <> "" Then Sql += " and S_ID =@S_ID "
            ' The greater-than-zero option and the T_NUM upper bound are exclusive radio choices;
            ' with neither checked, no quantity filter applies. Example: T_NUM 2 keeps rows with
            ' Qty 0, 1 or 2.
            If RB_QTY_Greater_Zero.Checked = True Then
                Sql += " and QTY > 0 "
            ElseIf RB_QTY_Less_1.Checked = True Then
                Sql += " and Qty <= @Num  "
            End If
            If T_Description.Text <> "" Then Sql += " and Description like '%' + @Description + '%' "
            ' Second branch: primary-currency Purchase Order pieces. Each branch groups its own
            ' rows by range, and the outer query sums them again, so a range that appears in
            ' several branches ends up as a single row.
            Sql +=
    "    group by s.Range " &
    " Union All Select s.Range as [Range],sum(Qty) as [TotalCount], Sum(case when  G_Item_Type = 'Piece' then (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss) else (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss)*qty End) as [TotalWeight]
        From Inventory I , setup_price_range s Where delete_flag ='0' and Inventory_Type in ('Purchase Order') 
            and Secondary_Currency_Flag ='0' and G_Item_Type = 'Piece' 
  And "

            ' Primary-currency labour is used without LBP_RATE_SELL, so Currency_Control has no
            ' effect on this branch. The margin is applied the same way as in the first branch.
            Sql += " ((G_Labor_Selling_Price *G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ 
            (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "

            Sql += "  BETWEEN s.from_value  and  s.to_value"

            If CB_Warehouse.Text <> "" Then Sql += " And warehouse=@Warehouse "
            If CB_COLOR.Text <> "" Then Sql += " And G_Color=@Color "
            If CB_Origin.Text <> "" Then Sql += " And  Origin=@Origin "
            If CB_Collection.Text <> "" Then Sql += " And Collection=@Collection "
            If CB_Item_Type.Text <> "" Then Sql += " And G_Item_Type=@ItemType "
            If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
                Filter_My_Suppliers()
                Sql += MySupplierFilter
            End If
            If CB_Group.Text <> "" Then Sql += " and Item_Group= @Group "
            If CB_Inventory_Type.Text <> "" Then Sql += " And Inventory_Type=@InventoryType "

            ' As in the first branch, the base WHERE fixes the flag, here to '0'. Checking
            ' RB_Curr_Sec leaves this branch empty.
            If RB_Curr_Sec.Checked = True Then
                Sql += " and Secondary_Currency_Flag='1' "
            ElseIf RB_Curr_Prim.Checked = True Then
                Sql += " and Secondary_Currency_Flag='0' "
            End If

            If T_S_REF_NUMBER.Text <> "" Then Sql += "  And Barcode = @Barcode "
            If T_S_SIZE.Text <> "" Then Sql += " And G_Size=@Size "

            If RB_Inventory_Type_All.Checked = True Then
            ElseIf RB_Inventory_Type_Diamond.Checked = True Then
                Sql += " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked = True Then
                Sql += " and Inventory_Type in ('Purchase Order')"
            End If
            If T_Model.Text <> "" Then Sql += "  And Model like '%' + @Model + '%' "
            If CB_Other1.Text <> "" Then Sql += " And Other1 =@Other1 "
            If CB_Other2.Text <> "" Then Sql += " And Other2 =@Other2 "
            If CB_Other3.Text <> "" Then Sql += "  And Other3 like '%' + @Other3 + '%' "
            If T_Other4.Text <> "" Then Sql += "  And Other4 like '%' + @Other4 + '%' "
            If CB_ALL_DATES.Checked = False Then Sql += "  and entry_date between @DateFrom and @DateTo "
            If CT_ID <> "" Then Sql += " and CT_ID =@CT_ID "
            If S_ID <> "" Then Sql += " and S_ID =@S_ID "
            If RB_QTY_Greater_Zero.Checked = True Then
                Sql += " and QTY > 0 "
            ElseIf RB_QTY_Less_1.Checked = True Then
                Sql += " and Qty <= @Num  "
            End If
            If T_Description.Text <> "" Then Sql += " and Description like '%' + @Description + '%' "
            ' Third branch: secondary-currency Purchase Order Bulk items. Here TotalWeight
            ' multiplies the loss-adjusted weight by qty: 2 g with G_Loss 10 and qty 3 gives 2.2 *
            ' 3 = 6.6 g.
            Sql +=
    "    group by s.Range " &
    " Union all Select s.Range as [Range],sum(Qty) as [TotalCount], Sum(case when  G_Item_Type = 'Piece' then (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss) else (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss)*qty End) as [TotalWeight]
        From Inventory I , setup_price_range s Where delete_flag ='0' and Inventory_Type in ('Purchase Order') 
            and Secondary_Currency_Flag ='1'  and G_Item_Type = 'Bulk' 
  And "

            If Frm_Main.Currency_Control = "Multiply" Then
                ' The labour terms here have no qty factor, unlike in the piece branches. A bulk
                ' row is therefore matched to a range by the price of one unit, while its
                ' TotalCount still adds its full qty.
                Sql += " ((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & ")+ " &
                    "(case G_Stock_Type when  '18k' then G_Weight_Gold when '8K' then G_Weight_Gold*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & ")+ (case G_Stock_Type when  '18k' then G_Weight_Gold when '8K' then G_Weight_Gold*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*708/750 when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
            Else
                Sql += " ((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & ")+ " &
                    "(case G_Stock_Type when  '18k' then G_Weight_Gold when '8K' then G_Weight_Gold*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & ")+ (case G_Stock_Type when  '18k' then G_Weight_Gold when '8K' then G_Weight_Gold*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*708/750 when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
            End If

            Sql += "  BETWEEN s.from_value  and  s.to_value"

            If CB_Warehouse.Text <> "" Then Sql += " And warehouse=@Warehouse "
            If CB_COLOR.Text <> "" Then Sql += " And G_Color=@Color "
            If CB_Origin.Text <> "" Then Sql += " And  Origin=@Origin "
            If CB_Collection.Text <> "" Then Sql += " And Collection=@Collection "
            If CB_Item_Type.Text <> "" Then Sql += " And G_Item_Type=@ItemType "
            If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
                Filter_My_Suppliers()
                Sql += MySupplierFilter
            End If
            If CB_Group.Text <> "" Then Sql += " and Item_Group= @Group "
            If CB_Inventory_Type.Text <> "" Then Sql += " And Inventory_Type=@InventoryType "

            ' The base WHERE fixes the flag to '1', so checking RB_Curr_Prim empties this bulk
            ' branch just as it does the first branch.
            If RB_Curr_Sec.Checked = True Then
                Sql += " and Secondary_Currency_Flag='1' "
            ElseIf RB_Curr_Prim.Checked = True Then
                Sql += " and Secondary_Currency_Flag='0' "
            End If

            If T_S_REF_NUMBER.Text <> "" Then Sql += "  And Barcode = @Barcode "
            If T_S_SIZE.Text <> "" Then Sql += " And G_Size=@Size "

            If RB_Inventory_Type_All.Checked = True Then
            ElseIf RB_Inventory_Type_Diamond.Checked = True Then
                Sql += " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked = True Then
                Sql += " and Inventory_Type in ('Purchase Order')"
            End If
            If T_Model.Text <> "" Then Sql += "  And Model like '%' + @Model + '%' "
            If CB_Other1.Text <> "" Then Sql += " And Other1 =@Other1 "
            If CB_Other2.Text <> "" Then Sql += " And Other2 =@Other2 "
            If CB_Other3.Text <> "" Then Sql += "  And Other3 like '%' + @Other3 + '%' "
            If T_Other4.Text <> "" Then Sql += "  And Other4 like '%' + @Other4 + '%' "
            If CB_ALL_DATES.Checked = False Then Sql += "  and entry_date between @DateFrom and @DateTo "
            If CT_ID <> "" Then Sql += " and CT_ID =@CT_ID "
            If S_ID <> "" Then Sql += " and S_ID =@S_ID "
            If RB_QTY_Greater_Zero.Checked = True Then
                Sql += " and QTY > 0 "
            ElseIf RB_QTY_Less_1.Checked = True Then
                Sql += " and Qty <= @Num  "
            End If
            If T_Description.Text <> "" Then Sql += " and Description like '%' + @Description + '%' "
            ' Fourth branch: primary-currency Bulk items. They are priced per unit and the
            ' exchange rate is not applied.
            Sql +=
    "    group by s.Range " &
    " Union All Select s.Range as [Range],sum(Qty) as [TotalCount], Sum(case when  G_Item_Type = 'Piece' then (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss) else (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss)*qty End) as [TotalWeight]
        From Inventory I , setup_price_range s Where delete_flag ='0' and Inventory_Type in ('Purchase Order') 
            and Secondary_Currency_Flag ='0' and G_Item_Type = 'Bulk' 
  And "

            ' This is the same per-unit bulk formula as the previous branch, with labour taken as
            ' stored, so Currency_Control and LBP_RATE_SELL do not change where these rows fall.
            Sql += " ((G_Labor_Selling_Price*G_Weight_Gold + G_Labor_Selling_Fixed)+
(case G_Stock_Type when  '18k' then G_Weight_Gold when '8K' then G_Weight_Gold*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*G_Weight_Gold + G_Labor_Selling_Fixed)+ (case G_Stock_Type when  '18k' then G_Weight_Gold when '8K' then G_Weight_Gold*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*708/750 when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "

            Sql += "  BETWEEN s.from_value  and  s.to_value"

            If CB_Warehouse.Text <> "" Then Sql += " And warehouse=@Warehouse "
            If CB_COLOR.Text <> "" Then Sql += " And G_Color=@Color "
            If CB_Origin.Text <> "" Then Sql += " And  Origin=@Origin "
            If CB_Collection.Text <> "" Then Sql += " And Collection=@Collection "
            If CB_Item_Type.Text <> "" Then Sql += " And G_Item_Type=@ItemType "
            If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
                Filter_My_Suppliers()
                Sql += MySupplierFilter
            End If
            ' The filters come in a different order here than in the earlier branches. They are
            ' all joined by And, so the order does not change which rows match.
            If T_S_REF_NUMBER.Text <> "" Then Sql += "  And Barcode = @Barcode "

            If RB_Curr_Sec.Checked = True Then
                Sql += " and Secondary_Currency_Flag='1' "
            ElseIf RB_Curr_Prim.Checked = True Then
                Sql += " and Secondary_Currency_Flag='0' "
            End If

            If CB_Inventory_Type.Text <> "" Then Sql += " And Inventory_Type=@InventoryType "
            If CB_Group.Text <> "" Then Sql += " and Item_Group= @Group "
            If T_S_SIZE.Text <> "" Then Sql += " And G_Size=@Size "

            If RB_Inventory_Type_All.Checked = True Then
            ElseIf RB_Inventory_Type_Diamond.Checked = True Then
                Sql += " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked = True Then
                Sql += " and Inventory_Type in ('Purchase Order')"
            End If
            If T_Model.Text <> "" Then Sql += "  And Model like '%' + @Model + '%' "
            If CB_Other1.Text <> "" Then Sql += " And Other1 =@Other1 "
            If CB_Other2.Text <> "" Then Sql += " And Other2 =@Other2 "
            If CB_Other3.Text <> "" Then Sql += "  And Other3 like '%' + @Other3 + '%' "
            If T_Other4.Text <> "" Then Sql += "  And Other4 like '%' + @Other4 + '%' "
            If CB_ALL_DATES.Checked = False Then Sql += "  and entry_date between @DateFrom and @DateTo "
            If CT_ID <> "" Then Sql += " and CT_ID =@CT_ID "
            If S_ID <> "" Then Sql += " and S_ID =@S_ID "
            If RB_QTY_Greater_Zero.Checked = True Then
                Sql += " and QTY > 0 "
            ElseIf RB_QTY_Less_1.Checked = True Then
                Sql += " and Qty <= @Num  "
            End If
            If T_Description.Text <> "" Then Sql += " and Description like '%' + @Description + '%' "
            ' Fifth branch: Gold PO and Diamond PO rows are matched on their stored
            ' T_Total_Selling instead of a computed price, so the rate, karat and margin settings
            ' do not affect their range. The aliases [Total Count] and [Total Weight] differ from
            ' the first branch. This causes no problem, because a UNION takes its column names
            ' from the first SELECT, and those are the names the outer query reads.
            Sql +=
    "    group by s.Range " &
    "  Union All 
        Select  s.Range, sum(Qty) as [Total Count], Sum(case when  G_Item_Type = 'Piece' then (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss) else (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss)*qty End) as [Total Weight]
        From Inventory I , setup_price_range s Where delete_flag ='0' and Inventory_Type in ('Gold PO','Diamond PO') 
 And T_Total_Selling BETWEEN s.from_value  and  s.to_value
      "
            If CB_Warehouse.Text <> "" Then Sql += " And warehouse=@Warehouse "
            If CB_Collection.Text <> "" Then Sql += " And Collection=@Collection "
            If CB_Item_Type.Text <> "" Then Sql += " And G_Item_Type=@ItemType "
            If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
                Filter_My_Suppliers()
                Sql += MySupplierFilter
            End If
            If CB_COLOR.Text <> "" Then Sql += " And G_Color=@Color "
            If CB_Origin.Text <> "" Then Sql += " And  Origin=@Origin "
            If T_S_REF_NUMBER.Text <> "" Then Sql += "  And Barcode = @Barcode "
            If T_S_SIZE.Text <> "" Then Sql += " And G_Size=@Size "
            If CB_Group.Text <> "" Then Sql += " and Item_Group= @Group "

            ' Diamond keeps both PO types here. Gold adds 'Purchase Order', which cannot hold
            ' together with the base list, so this branch returns nothing.
            If RB_Inventory_Type_All.Checked = True Then
            ElseIf RB_Inventory_Type_Diamond.Checked = True Then
                Sql += " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked = True Then
                Sql += " and Inventory_Type in ('Purchase Order')"
            End If

            ' This branch does not fix the currency flag in its base WHERE. These options
            ' therefore narrow it to one currency instead of switching it off.
            If RB_Curr_Sec.Checked = True Then
                Sql += " and Secondary_Currency_Flag='1' "
            ElseIf RB_Curr_Prim.Checked = True Then
                Sql += " and Secondary_Currency_Flag='0' "
            End If

            If CB_Inventory_Type.Text <> "" Then Sql += " And Inventory_Type=@InventoryType "
            If T_Model.Text <> "" Then Sql += "  And Model like '%' + @Model + '%' "
            If CB_Other1.Text <> "" Then Sql += " And Other1 =@Other1 "
            If CB_Other2.Text <> "" Then Sql += " And Other2 =@Other2 "
            If CB_Other3.Text <> "" Then Sql += "  And Other3 like '%' + @Other3 + '%' "
            If T_Other4.Text <> "" Then Sql += "  And Other4 like '%' + @Other4 + '%' "
            If CB_ALL_DATES.Checked = False Then Sql += "  and entry_date between @DateFrom and @DateTo "
            If CT_ID <> "" Then Sql += " and CT_ID =@CT_ID "
            If S_ID <> "" Then Sql += " and S_ID =@S_ID "
            If RB_QTY_Greater_Zero.Checked = True Then
                Sql += " and QTY > 0 "
            ElseIf RB_QTY_Less_1.Checked = True Then
                Sql += " and Qty <= @Num  "
            End If
            If T_Description.Text <> "" Then Sql += " and Description like '%' + @Description + '%' "
            ' Sixth branch: Production rows, also matched on T_Total_Selling. The weight is
            ' T_Equivalent_Gold_18K times Qty with no loss adjustment. The column is left unnamed,
            ' which the UNION allows because names come from the first branch.
            Sql +=
    "  group by s.Range
            Union All 
        Select s.Range ,sum(Qty) as [Total Count],  Sum( T_Equivalent_Gold_18K*Qty)
        From Inventory I , setup_price_range s Where delete_flag ='0' and Inventory_Type in ('Production')  
 And T_Total_Selling BETWEEN s.from_value  and  s.to_value
"
            If CB_Warehouse.Text <> "" Then Sql += " And warehouse=@Warehouse "
            If CB_Collection.Text <> "" Then Sql += " And Collection=@Collection "
            If CB_Item_Type.Text <> "" Then Sql += " And G_Item_Type=@ItemType "
            If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
                Filter_My_Suppliers()
                Sql += MySupplierFilter
            End If
            If CB_Group.Text <> "" Then Sql += " and Item_Group= @Group "
            If T_S_REF_NUMBER.Text <> "" Then Sql += "  And Barcode = @Barcode "
            If CB_COLOR.Text <> "" Then Sql += " And G_Color=@Color "
            If CB_Origin.Text <> "" Then Sql += " And  Origin=@Origin "

            ' The base WHERE requires 'Production', so Gold empties this branch and Diamond
            ' repeats Production within its own list.
            If RB_Inventory_Type_All.Checked = True Then
            ElseIf RB_Inventory_Type_Diamond.Checked = True Then
                Sql += " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked = True Then
                Sql += " and Inventory_Type in ('Purchase Order')"
            End If

            If CB_Inventory_Type.Text <> "" Then Sql += " And Inventory_Type=@InventoryType "

            If T_S_SIZE.Text <> "" Then Sql += " And G_Size=@Size "

            ' As in the fifth branch, no flag is fixed here, so the currency options simply filter
            ' these rows.
            If RB_Curr_Sec.Checked = True Then
                Sql += " and Secondary_Currency_Flag='1' "
            ElseIf RB_Curr_Prim.Checked = True Then
                Sql += " and Secondary_Currency_Flag='0' "
            End If

            If T_Model.Text <> "" Then Sql += "  And Model like '%' + @Model + '%' "
            If CB_Other1.Text <> "" Then Sql += " And Other1 =@Other1 "
            If CB_Other2.Text <> "" Then Sql += " And Other2 =@Other2 "
            If CB_Other3.Text <> "" Then Sql += "  And Other3 like '%' + @Other3 + '%' "
            If T_Other4.Text <> "" Then Sql += "  And Other4 like '%' + @Other4 + '%' "
            If CB_ALL_DATES.Checked = False Then Sql += "  and entry_date between @DateFrom and @DateTo "
            If CT_ID <> "" Then Sql += " and CT_ID =@CT_ID "
            If S_ID <> "" Then Sql += " and S_ID =@S_ID "
            If RB_QTY_Greater_Zero.Checked = True Then
                Sql += " and QTY > 0 "
            ElseIf RB_QTY_Less_1.Checked = True Then
                Sql += " and Qty <= @Num  "
            End If
            If T_Description.Text <> "" Then Sql += " and Description like '%' + @Description + '%' "
            ' The outer query sums the six branch results per range. TotalCount is the number of
            ' units across all branches. TotalWeight combines the loss-adjusted weights of the
            ' first five branches with the 18K-equivalent weights of Production. There is no ORDER
            ' BY, so the row order is left to the server.
            Sql +=
    "   group by s.range " &
    " ) as Temp Group by Temp.range "

            cmd = New SqlCommand(Sql, con)
            ' Every named parameter is added whether or not its filter was appended; only those
            ' that appear in the text take effect. CT_ID and S_ID are added only when set,
            ' matching the conditions that reference them.
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Color", CB_COLOR.Text)
            cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
            cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
            cmd.Parameters.AddWithValue("@ItemType", CB_Item_Type.Text)
            cmd.Parameters.AddWithValue("@Group", CB_Group.Text)
            cmd.Parameters.AddWithValue("@InventoryType", CB_Inventory_Type.Text)
            cmd.Parameters.AddWithValue("@Barcode", T_S_REF_NUMBER.Text)
            cmd.Parameters.AddWithValue("@Size", T_S_SIZE.Text)
            cmd.Parameters.AddWithValue("@Model", T_Model.Text)
            cmd.Parameters.AddWithValue("@Other1", CB_Other1.Text)
            cmd.Parameters.AddWithValue("@Other2", CB_Other2.Text)
            cmd.Parameters.AddWithValue("@Other3", CB_Other3.Text)
            cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
            ' The date controls' text is extended with a time, so the range runs from the start of
            ' DTP_From's day to 11:59:59 PM on DTP_TO's day. The values are sent as text, and SQL
            ' Server converts them when comparing with entry_date, so the result depends on the
            ' text format of the controls.
            cmd.Parameters.AddWithValue("@DateFrom", DTP_From.Text & " 00:00:00 AM")
            cmd.Parameters.AddWithValue("@DateTo", DTP_TO.Text & " 11:59:59 PM")
            If CT_ID <> "" Then cmd.Parameters.AddWithValue("@CT_ID", CT_ID)
            If S_ID <> "" Then cmd.Parameters.AddWithValue("@S_ID", S_ID)
            ' @Num is bound as text. The check at the top ensures it is not empty whenever "Qty <=
            ' @Num" is part of the query.
            cmd.Parameters.AddWithValue("@Num", T_NUM.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            adp = New SqlDataAdapter(cmd)
            ' CommandTimeout is in seconds. It is set after the adapter is created and still
            ' applies, because adp.SelectCommand is this same cmd.
            cmd.CommandTimeout = 360
            Dim dt As New DataTable
            ' The connection is opened here. Fill leaves a connection that was already open in the
            ' open state, so the Close after it is what closes it again. ExecuteNonQuery runs the
            ' query once, and Fill then runs it again to read the rows into dt.
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' The grid takes its columns from the outer select in order: Range, TotalCount,
            ' TotalWeight. Hiding column 0 therefore hides Range.
            DG.DataSource = dt
            DG.Columns(0).Visible = False
        End If
    End Sub
End Class
