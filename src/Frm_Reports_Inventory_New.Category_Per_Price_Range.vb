' Builds and runs one SQL Server query that counts inventory items and totals their weight for
' each category and price range, then shows the result in the DG grid. The inner query is a UNION
' ALL of six branches. Four branches price Purchase Order items on the fly from weight, karat,
' labor and margin, split by Piece versus Bulk and by the secondary-currency flag. The fifth
' ranges Gold PO and Diamond PO items by their stored T_Total_Selling, and the sixth does the same
' for Production items. Each branch tests its price against setup_price_range, appends the same
' optional filters from the form's controls, and groups by range and category; the outer query
' sums those subtotals. Rates and karat values from Frm_Main are written into the SQL text, user
' filter values go in as parameters bound after the text is complete, and each branch calls
' Filter_My_Suppliers just before appending MySupplierFilter.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel

Partial Public Class Frm_Reports_Inventory_New
    Inherits Form

    ''' <summary>
    ''' Runs the price-range report for the current filter settings and replaces DG's DataSource
    ''' with the result; it returns nothing and only reads from the database.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        '******************** PO
        Clear_Fields()
        ' In Qty mode every branch compares Qty <= @Qty, so T_NUM must have a value; the check
        ' stops before any SQL is built or the connection is opened.
        If RB_QTY_Less_1.Checked = True And T_NUM.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Qty is mandatory")
            Exit Sub
        End If

        ' Outer wrapper. The derived table Temp receives the rows of every branch, and grouping it
        ' again by Category and Range merges subtotals that the same pair gets from different
        ' branches. For example, 3 pieces from a Purchase Order branch and 2 from the Production
        ' branch give one row with TotalCount 5. The names TotalCount and TotalWeight come from
        ' the first branch, because UNION ALL takes its column names from its first SELECT.
        sql = " Select Temp.Category,Temp.Range, Sum(Temp.TotalCount) as [TotalCount],sum(Temp.TotalWeight) as [TotalWeight] from ("

        ' Branch 1 covers Purchase Order pieces held in the secondary currency. The comma join
        ' pairs each item with every setup_price_range row, and the BETWEEN test appended below
        ' keeps only ranges that contain the item's computed price. An item that falls in no range
        ' is left out, and one that falls in overlapping ranges is counted in each. For pieces,
        ' TotalWeight is gold weight plus G_Loss percent without Qty: 5 g with G_Loss 10 gives 5 +
        ' 5*0.01*10 = 5.5.
        sql &= " Select Category,s.Range as [Range],sum(Qty) as [TotalCount], Sum(case when  G_Item_Type = 'Piece' then (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss) else (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss)*qty End) as [TotalWeight]
        From Inventory I , setup_price_range s Where delete_flag ='0' and Inventory_Type in ('Purchase Order') 
            and Secondary_Currency_Flag ='1'  and G_Item_Type = 'Piece' 
  And "
        ' In the secondary-currency branches, labor (per-gram price times weight times Qty, plus
        ' fixed price times Qty) is converted with LBP_RATE_SELL. It is multiplied when
        ' Currency_Control is "Multiply" and divided otherwise; the metal value is not converted
        ' in either case.
        If Frm_Main.Currency_Control = "Multiply" Then
            ' The selling price is written out twice. The first copy is the base, labor plus
            ' metal, and the second copy times 0.01*G_Margin_Profit adds the margin, so a base of
            ' 1000 with margin 20 gives 1000 + 1000*0.01*20 = 1200. For metal, weight times Qty is
            ' scaled by a factor over 750, with 18k unscaled and the 9K to 24K factors read from
            ' Frm_Main, then priced at Gold_Selling_18K. For example, 10K, 3 g and Qty 2 give
            ' 3*2*417/750 = 3.336. Silver uses Silver_925_Selling; any other stock type adds no
            ' metal value.
            sql &= " ((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
        Else
            ' The same price expression with labor divided by LBP_RATE_SELL. SQL evaluates it left
            ' to right, as (price / rate) * weight * Qty, and the margin copy repeats the division
            ' so the margin is taken on the converted base.
            sql &= " ((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
        End If
        ' Closes the price test: everything from the parenthesis after the fixed And is the left
        ' operand, and BETWEEN includes both s.from_value and s.to_value.
        sql &= "  BETWEEN s.from_value  and  s.to_value"
        ' Optional filters follow. Each one adds a condition only when its control has text, and
        ' its placeholder is bound after the whole text is built.
        If CB_Warehouse.Text <> "" Then
            sql &= " And warehouse=@Warehouse "
        End If
        If CB_COLOR.Text <> "" Then
            sql &= " And G_Color=@Color "
        End If
        If CB_Origin.Text <> "" Then
            sql &= " And  Origin=@Origin "
        End If
        If CB_Collection.Text <> "" Then
            sql &= " And Collection=@Collection "
        End If
        If CB_Item_Type.Text <> "" Then
            sql &= " And G_Item_Type=@Item_Type "
        End If
        ' Filter_My_Suppliers is called immediately before MySupplierFilter is appended; the same
        ' pair is repeated in every branch so each SELECT carries the same supplier condition.
        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
            Filter_My_Suppliers()
            sql &= MySupplierFilter
        End If
        If CB_Group.Text <> "" Then sql &= " and Item_Group= @Item_Group "
        ' The branch already requires 'Purchase Order', so choosing any other Inventory_Type here
        ' leaves this branch with no rows.
        If CB_Inventory_Type.Text <> "" Then
            sql &= " And Inventory_Type=@Inventory_Type "
        End If
        ' With RB_Curr_Prim checked, this adds Secondary_Currency_Flag='0' beside the branch's
        ' fixed '1', so the branch returns nothing and only the primary-currency branches feed the
        ' result; RB_Curr_Sec keeps it.
        If RB_Curr_Sec.Checked Then
            sql &= " and Secondary_Currency_Flag='1' "
        ElseIf RB_Curr_Prim.Checked Then
            sql &= " and Secondary_Currency_Flag='0' "
        End If
        If T_S_REF_NUMBER.Text <> "" Then
            sql &= "  And Barcode = @Barcode "
        End If
        If T_S_SIZE.Text <> "" Then
            sql &= " And G_Size=@Size "
        End If

        ' The inventory-type radio buttons work by emptying branches. Diamond adds a list without
        ' 'Purchase Order', which leaves this branch no rows, while Gold adds 'Purchase Order'
        ' only, which matches the fixed condition and changes nothing here.
        If RB_Inventory_Type_All.Checked = False Then
            If RB_Inventory_Type_Diamond.Checked Then
                sql &= " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked Then
                sql &= " and Inventory_Type in ('Purchase Order')"
            End If
        End If
        If T_Model.Text <> "" Then
            ' LIKE with % on both sides matches the text anywhere in Model; because the value is
            ' concatenated into the pattern, any % or _ the user types also acts as a wildcard.
            sql &= "  And Model like '%' + @Model + '%' "
        End If
        If CB_Other1.Text <> "" Then
            sql &= " And Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql &= " And Other2 =@Other2 "
        End If
        If CB_Other3.Text <> "" Then
            sql &= "  And Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql &= "  And Other4 like '%' + @Other4 + '%' "
        End If
        ' When CB_ALL_DATES is unchecked, entry_date is limited inclusively to the bounds built
        ' for @DateFrom and @DateTo.
        If CB_ALL_DATES.Checked = False Then
            sql &= "  and entry_date between @DateFrom and @DateTo "
        End If
        ' CT_ID and S_ID are compared with VB string rules, under which Nothing equals "", so an
        ' id that is unset adds no condition.
        If CT_ID <> "" Then sql &= " and CT_ID =@CT_ID "
        If S_ID <> "" Then sql &= " and S_ID =@S_ID "

        ' RB_QTY_Greater_Zero drops zero and negative quantities, and RB_QTY_Less_1 keeps rows at
        ' or below the T_NUM value checked at the top; with neither checked, Qty is not filtered.
        If RB_QTY_Greater_Zero.Checked Then
            sql &= " and QTY > 0 "

        ElseIf RB_QTY_Less_1.Checked Then
            sql &= " and Qty <= @Qty  "
        End If
        ' Description is matched anywhere in the text, as Model is.
        If T_Description.Text <> "" Then
            sql &= " and Description like '%' + @Description + '%' "
        End If

        ' Each branch groups by range and category, so it yields one subtotal row per pair with
        ' four columns in the same order; the outer query relies on that shape.
        sql &= "    group by s.Range,category "

        ' Branch 2 covers Purchase Order pieces in the primary currency (flag '0'). It uses the
        ' same karat and margin formula, but labor is taken as stored, with no LBP_RATE_SELL
        ' conversion and no Currency_Control switch.
        sql &= " Union All Select Category,s.Range as [Range],sum(Qty) as [TotalCount], Sum(case when  G_Item_Type = 'Piece' then (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss) else (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss)*qty End) as [TotalWeight]
        From Inventory I , setup_price_range s Where delete_flag ='0' and Inventory_Type in ('Purchase Order') 
            and Secondary_Currency_Flag ='0' and G_Item_Type = 'Piece' 
  And "
        ' Labor here is price per gram times weight times Qty plus fixed price times Qty, so a 4 g
        ' piece at 30 per gram with fixed 10 and Qty 1 adds 130 to the base.
        sql &= " ((G_Labor_Selling_Price *G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ 
            (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "

        sql &= "  BETWEEN s.from_value  and  s.to_value"
        ' The filter set from branch 1 is repeated because each SELECT in a UNION has its own
        ' WHERE clause.
        If CB_Warehouse.Text <> "" Then
            sql &= " And warehouse=@Warehouse "
        End If
        If CB_COLOR.Text <> "" Then
            sql &= " And G_Color=@Color "
        End If
        If CB_Origin.Text <> "" Then
            sql &= " And  Origin=@Origin "
        End If
        If CB_Collection.Text <> "" Then
            sql &= " And Collection=@Collection "
        End If
        If CB_Item_Type.Text <> "" Then
            sql &= " And G_Item_Type=@Item_Type "
        End If
        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
            Filter_My_Suppliers()
            sql &= MySupplierFilter
        End If
        If CB_Group.Text <> "" Then sql &= " and Item_Group= @Item_Group "
        If CB_Inventory_Type.Text <> "" Then
            sql &= " And Inventory_Type=@Inventory_Type "
        End If
        ' This branch's fixed flag is '0', so here RB_Curr_Sec is the choice that leaves it empty.
        If RB_Curr_Sec.Checked Then
            sql &= " and Secondary_Currency_Flag='1' "
        ElseIf RB_Curr_Prim.Checked Then
            sql &= " and Secondary_Currency_Flag='0' "
        End If
        If T_S_REF_NUMBER.Text <> "" Then
            sql &= "  And Barcode = @Barcode "
        End If
        If T_S_SIZE.Text <> "" Then
            sql &= " And G_Size=@Size "
        End If

        If RB_Inventory_Type_All.Checked = False Then
            If RB_Inventory_Type_Diamond.Checked Then
                sql &= " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked Then
                sql &= " and Inventory_Type in ('Purchase Order')"
            End If
        End If
        If T_Model.Text <> "" Then
            sql &= "  And Model like '%' + @Model + '%' "
        End If
        If CB_Other1.Text <> "" Then
            sql &= " And Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql &= " And Other2 =@Other2 "
        End If
        If CB_Other3.Text <> "" Then
            sql &= "  And Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql &= "  And Other4 like '%' + @Other4 + '%' "
        End If
        If CB_ALL_DATES.Checked = False Then
            sql &= "  and entry_date between @DateFrom and @DateTo "
        End If
        If CT_ID <> "" Then sql &= " and CT_ID =@CT_ID "
        If S_ID <> "" Then sql &= " and S_ID =@S_ID "

        If RB_QTY_Greater_Zero.Checked Then
            sql &= " and QTY > 0 "

        ElseIf RB_QTY_Less_1.Checked Then
            sql &= " and Qty <= @Qty  "
        End If
        If T_Description.Text <> "" Then
            sql &= " and Description like '%' + @Description + '%' "
        End If

        sql &= "    group by s.Range ,category"
        ' Branch 3 covers Bulk Purchase Order items in the secondary currency. Qty is left out of
        ' the price, so the range is chosen by the price of one unit. TotalWeight multiplies the
        ' loss-adjusted weight by Qty: 2 g with G_Loss 5 and Qty 10 gives (2 + 2*0.01*5)*10 = 21.
        sql &= " Union all Select Category,s.Range as [Range],sum(Qty) as [TotalCount], Sum(case when  G_Item_Type = 'Piece' then (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss) else (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss)*qty End) as [TotalWeight]
        From Inventory I , setup_price_range s Where delete_flag ='0' and Inventory_Type in ('Purchase Order') 
            and Secondary_Currency_Flag ='1'  and G_Item_Type = 'Bulk' 
  And "
        ' The same LBP_RATE_SELL switch as in the Piece branches, applied to per-unit labor:
        ' per-gram price times weight plus fixed price.
        If Frm_Main.Currency_Control = "Multiply" Then
            sql &= " ((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & ")+ (case G_Stock_Type when  '18k' then G_Weight_Gold when '8K' then G_Weight_Gold*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*708/750 when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & ")+ (case G_Stock_Type when  '18k' then G_Weight_Gold when '8K' then G_Weight_Gold*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*708/750 when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
        Else
            sql &= " ((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & ")+ (case G_Stock_Type when  '18k' then G_Weight_Gold when '8K' then G_Weight_Gold*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*708/750 when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & ")+ (case G_Stock_Type when  '18k' then G_Weight_Gold when '8K' then G_Weight_Gold*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*708/750 when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
        End If
        sql &= "  BETWEEN s.from_value  and  s.to_value"
        ' The filters appear in a different order from the Piece branches, but they form the same
        ' set of AND conditions, so the order does not change which rows match.
        If CB_Inventory_Type.Text <> "" Then
            sql &= " And Inventory_Type=@Inventory_Type "
        End If
        If CB_Group.Text <> "" Then sql &= " and Item_Group= @Item_Group "
        If CB_Warehouse.Text <> "" Then
            sql &= " And warehouse=@Warehouse "
        End If
        If CB_COLOR.Text <> "" Then
            sql &= " And G_Color=@Color "
        End If
        If CB_Origin.Text <> "" Then
            sql &= " And  Origin=@Origin "
        End If
        If CB_Collection.Text <> "" Then
            sql &= " And Collection=@Collection "
        End If
        If CB_Item_Type.Text <> "" Then
            sql &= " And G_Item_Type=@Item_Type "
        End If
        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
            Filter_My_Suppliers()
            sql &= MySupplierFilter
        End If
        If RB_Curr_Sec.Checked Then
            sql &= " and Secondary_Currency_Flag='1' "
        ElseIf RB_Curr_Prim.Checked Then
            sql &= " and Secondary_Currency_Flag='0' "
        End If
        If T_S_REF_NUMBER.Text <> "" Then
            sql &= "  And Barcode = @Barcode "
        End If
        If T_S_SIZE.Text <> "" Then
            sql &= " And G_Size=@Size "
        End If

        ' As in the Piece branches, Diamond empties this Purchase Order branch and Gold leaves it
        ' as it is.
        If RB_Inventory_Type_All.Checked = False Then
            If RB_Inventory_Type_Diamond.Checked Then
                sql &= " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked Then
                sql &= " and Inventory_Type in ('Purchase Order')"
            End If
        End If
        If T_Model.Text <> "" Then
            sql &= "  And Model like '%' + @Model + '%' "
        End If
        If CB_Other1.Text <> "" Then
            sql &= " And Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql &= " And Other2 =@Other2 "
        End If
        If CB_Other3.Text <> "" Then
            sql &= "  And Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql &= "  And Other4 like '%' + @Other4 + '%' "
        End If
        If CB_ALL_DATES.Checked = False Then
            sql &= "  and entry_date between @DateFrom and @DateTo "
        End If
        If CT_ID <> "" Then sql &= " and CT_ID =@CT_ID "
        If S_ID <> "" Then sql &= " and S_ID =@S_ID "

        If RB_QTY_Greater_Zero.Checked Then
            sql &= " and QTY > 0 "

        ElseIf RB_QTY_Less_1.Checked Then
            sql &= " and Qty <= @Qty  "
        End If
        If T_Description.Text <> "" Then
            sql &= " and Description like '%' + @Description + '%' "
        End If

        sql &= "    group by s.Range,category "
        ' Branch 4 covers Bulk items in the primary currency, priced per unit with labor taken as
        ' stored and no rate conversion.
        sql &= " Union All Select Category,s.Range as [Range],sum(Qty) as [TotalCount], Sum(case when  G_Item_Type = 'Piece' then (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss) else (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss)*qty End) as [TotalWeight]
        From Inventory I , setup_price_range s Where delete_flag ='0' and Inventory_Type in ('Purchase Order') 
            and Secondary_Currency_Flag ='0' and G_Item_Type = 'Bulk' 
  And "
        ' For a Silver item, only the Silver term adds metal value: 10 g at a Silver_925_Selling
        ' of 1.2 gives 12 before labor and margin are added.
        sql &= " ((G_Labor_Selling_Price*G_Weight_Gold + G_Labor_Selling_Fixed)+
(case G_Stock_Type when  '18k' then G_Weight_Gold when '8K' then G_Weight_Gold*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*708/750 when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*G_Weight_Gold + G_Labor_Selling_Fixed)+ (case G_Stock_Type when  '18k' then G_Weight_Gold when '8K' then G_Weight_Gold*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*708/750 when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "

        sql &= "  BETWEEN s.from_value  and  s.to_value"
        If CB_Warehouse.Text <> "" Then
            sql &= " And warehouse=@Warehouse "
        End If
        If CB_COLOR.Text <> "" Then
            sql &= " And G_Color=@Color "
        End If
        If CB_Origin.Text <> "" Then
            sql &= " And  Origin=@Origin "
        End If
        If CB_Collection.Text <> "" Then
            sql &= " And Collection=@Collection "
        End If
        If CB_Item_Type.Text <> "" Then
            sql &= " And G_Item_Type=@Item_Type "
        End If
        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
            Filter_My_Suppliers()
            sql &= MySupplierFilter
        End If
        If CB_Group.Text <> "" Then sql &= " and Item_Group= @Item_Group "
        If T_S_REF_NUMBER.Text <> "" Then
            sql &= "  And Barcode = @Barcode "
        End If
        ' In this primary-currency branch, RB_Curr_Sec adds a flag that conflicts with the fixed
        ' '0' and empties it.
        If RB_Curr_Sec.Checked Then
            sql &= " and Secondary_Currency_Flag='1' "
        ElseIf RB_Curr_Prim.Checked Then
            sql &= " and Secondary_Currency_Flag='0' "
        End If
        If CB_Inventory_Type.Text <> "" Then
            sql &= " And Inventory_Type=@Inventory_Type "
        End If
        If T_S_SIZE.Text <> "" Then
            sql &= " And G_Size=@Size "
        End If

        If RB_Inventory_Type_All.Checked = False Then
            If RB_Inventory_Type_Diamond.Checked Then
                sql &= " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked Then
                sql &= " and Inventory_Type in ('Purchase Order')"
            End If
        End If
        If T_Model.Text <> "" Then
            sql &= "  And Model like '%' + @Model + '%' "
        End If
        If CB_Other1.Text <> "" Then
            sql &= " And Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql &= " And Other2 =@Other2 "
        End If
        If CB_Other3.Text <> "" Then
            sql &= "  And Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql &= "  And Other4 like '%' + @Other4 + '%' "
        End If
        If CB_ALL_DATES.Checked = False Then
            sql &= "  and entry_date between @DateFrom and @DateTo "
        End If
        If CT_ID <> "" Then sql &= " and CT_ID =@CT_ID "
        If S_ID <> "" Then sql &= " and S_ID =@S_ID "

        If RB_QTY_Greater_Zero.Checked Then
            sql &= " and QTY > 0 "

        ElseIf RB_QTY_Less_1.Checked Then
            sql &= " and Qty <= @Qty  "
        End If
        If T_Description.Text <> "" Then
            sql &= " and Description like '%' + @Description + '%' "
        End If

        sql &= "    group by s.Range,category "

        '******************* PO of Gold+ PO of Diamond
        sql &= "  Union All 
        Select  Category,s.Range, sum(Qty) as [Total Count], Sum(case when  G_Item_Type = 'Piece' then (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss) else (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss)*qty End) as [Total Weight]
        From Inventory I , setup_price_range s Where delete_flag ='0' and Inventory_Type in ('Gold PO','Diamond PO') 
 And T_Total_Selling BETWEEN s.from_value  and  s.to_value
      "
        ' Branch 5 starts in the text appended above. Gold PO and Diamond PO items are placed in a
        ' range by their stored T_Total_Selling instead of a computed price, with no split by
        ' currency or item type. Its [Total Count] and [Total Weight] aliases are ignored because
        ' the first branch names the columns.
        If CB_Warehouse.Text <> "" Then
            sql &= " And warehouse=@Warehouse "
        End If
        If CB_Collection.Text <> "" Then
            sql &= " And Collection=@Collection "
        End If
        If CB_Item_Type.Text <> "" Then
            sql &= " And G_Item_Type=@Item_Type "
        End If
        ' The supplier filter is rebuilt for this branch by the same call-then-append pair.
        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
            Filter_My_Suppliers()
            sql &= MySupplierFilter
        End If
        If CB_COLOR.Text <> "" Then
            sql &= " And G_Color=@Color "
        End If
        If CB_Origin.Text <> "" Then
            sql &= " And  Origin=@Origin "
        End If
        If T_S_REF_NUMBER.Text <> "" Then
            sql &= "  And Barcode = @Barcode "
        End If
        If T_S_SIZE.Text <> "" Then
            sql &= " And G_Size=@Size "
        End If
        If CB_Inventory_Type.Text <> "" Then
            sql &= " And Inventory_Type=@Inventory_Type "
        End If
        ' For this branch, Gold adds 'Purchase Order' only and leaves it empty, while Diamond's
        ' list includes both PO types and keeps it.
        If RB_Inventory_Type_All.Checked = False Then
            If RB_Inventory_Type_Diamond.Checked Then
                sql &= " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked Then
                sql &= " and Inventory_Type in ('Purchase Order')"
            End If
        End If
        If CB_Group.Text <> "" Then sql &= " and Item_Group= @Item_Group "
        If RB_Curr_Sec.Checked Then
            sql &= " and Secondary_Currency_Flag='1' "
        ElseIf RB_Curr_Prim.Checked Then
            sql &= " and Secondary_Currency_Flag='0' "
        End If
        If T_Model.Text <> "" Then
            sql &= "  And Model like '%' + @Model + '%' "
        End If
        If CB_Other1.Text <> "" Then
            sql &= " And Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql &= " And Other2 =@Other2 "
        End If
        If CB_Other3.Text <> "" Then
            sql &= "  And Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql &= "  And Other4 like '%' + @Other4 + '%' "
        End If
        If CB_ALL_DATES.Checked = False Then
            sql &= "  and entry_date between @DateFrom and @DateTo "
        End If
        If CT_ID <> "" Then sql &= " and CT_ID =@CT_ID "
        If S_ID <> "" Then sql &= " and S_ID =@S_ID "

        If RB_QTY_Greater_Zero.Checked Then
            sql &= " and QTY > 0 "

        ElseIf RB_QTY_Less_1.Checked Then
            sql &= " and Qty <= @Qty  "
        End If
        If T_Description.Text <> "" Then
            sql &= " and Description like '%' + @Description + '%' "
        End If


        ' The text appended here closes branch 5 and opens branch 6. Branch 6 takes Production
        ' items, again ranged by T_Total_Selling, with weight taken as T_Equivalent_Gold_18K times
        ' Qty. Its weight column has no alias and takes its name from the first branch.
        sql &= "  group by s.Range,category
            Union All 
        Select Category,s.Range ,sum(Qty) as [Total Count],  Sum( T_Equivalent_Gold_18K*Qty)
        From Inventory I , setup_price_range s Where delete_flag ='0' and Inventory_Type in ('Production')  
 And T_Total_Selling BETWEEN s.from_value  and  s.to_value
"
        '******************** Production
        If CB_Warehouse.Text <> "" Then
            ' Production rows get the same optional filters as the other branches.
            sql &= " And warehouse=@Warehouse "
        End If
        If CB_Group.Text <> "" Then sql &= " and Item_Group= @Item_Group "
        If CB_Collection.Text <> "" Then
            sql &= " And Collection=@Collection "
        End If
        If CB_Item_Type.Text <> "" Then
            sql &= " And G_Item_Type=@Item_Type "
        End If
        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
            Filter_My_Suppliers()
            sql &= MySupplierFilter
        End If
        If T_S_REF_NUMBER.Text <> "" Then
            sql &= "  And Barcode = @Barcode "
        End If
        If CB_COLOR.Text <> "" Then
            sql &= " And G_Color=@Color "
        End If
        If CB_Origin.Text <> "" Then
            sql &= " And  Origin=@Origin "
        End If

        ' Diamond's list includes 'Production' and keeps this branch, while Gold empties it.
        If RB_Inventory_Type_All.Checked = False Then
            If RB_Inventory_Type_Diamond.Checked Then
                sql &= " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked Then
                sql &= " and Inventory_Type in ('Purchase Order')"
            End If
        End If

        If T_S_SIZE.Text <> "" Then
            sql &= " And G_Size=@Size "
        End If
        If CB_Inventory_Type.Text <> "" Then
            sql &= " And Inventory_Type=@Inventory_Type "
        End If
        ' As elsewhere, the currency radio buttons filter Production rows on
        ' Secondary_Currency_Flag, and neither one being checked leaves all rows in.
        If RB_Curr_Sec.Checked Then
            sql &= " and Secondary_Currency_Flag='1' "
        ElseIf RB_Curr_Prim.Checked Then
            sql &= " and Secondary_Currency_Flag='0' "
        End If
        If T_Model.Text <> "" Then
            sql &= "  And Model like '%' + @Model + '%' "
        End If
        If CB_Other1.Text <> "" Then
            sql &= " And Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql &= " And Other2 =@Other2 "
        End If
        If CB_Other3.Text <> "" Then
            sql &= "  And Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql &= "  And Other4 like '%' + @Other4 + '%' "
        End If
        If CB_ALL_DATES.Checked = False Then
            sql &= "  and entry_date between @DateFrom and @DateTo "
        End If
        If CT_ID <> "" Then sql &= " and CT_ID =@CT_ID "
        If S_ID <> "" Then sql &= " and S_ID =@S_ID "

        If RB_QTY_Greater_Zero.Checked Then
            sql &= " and QTY > 0 "

        ElseIf RB_QTY_Less_1.Checked Then
            sql &= " and Qty <= @Qty  "
        End If
        If T_Description.Text <> "" Then
            sql &= " and Description like '%' + @Description + '%' "
        End If

        ' Closes the last branch's grouping; the next line closes the derived table Temp and
        ' groups it again so the six branches merge into one row per category and range.
        sql &= "   group by s.range ,category"
        sql &= " ) as Temp Group by Temp.Category,Temp.range "


        ' Every placeholder is bound whether the text uses it or not, so a branch can add or omit
        ' a condition without matching changes here; AddWithValue types each value as a string
        ' taken from the control.
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Color", CB_COLOR.Text)
        cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
        cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
        cmd.Parameters.AddWithValue("@Item_Type", CB_Item_Type.Text)
        cmd.Parameters.AddWithValue("@Item_Group", CB_Group.Text)
        cmd.Parameters.AddWithValue("@Inventory_Type", CB_Inventory_Type.Text)
        cmd.Parameters.AddWithValue("@Barcode", T_S_REF_NUMBER.Text)
        cmd.Parameters.AddWithValue("@Size", T_S_SIZE.Text)
        cmd.Parameters.AddWithValue("@Model", T_Model.Text)
        cmd.Parameters.AddWithValue("@Other1", CB_Other1.Text)
        cmd.Parameters.AddWithValue("@Other2", CB_Other2.Text)
        cmd.Parameters.AddWithValue("@Other3", CB_Other3.Text)
        cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
        ' The date bounds are sent as text made from each picker's Text plus a time, for SQL
        ' Server to convert; the 11:59:59 PM suffix lets the upper bound reach the end of the last
        ' chosen day.
        cmd.Parameters.AddWithValue("@DateFrom", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@DateTo", DTP_TO.Text & " 11:59:59 PM")
        ' If(x, "") turns an unset id into an empty string, so the parameter always has a string
        ' value even when its condition is absent.
        cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
        ' @Qty is sent as text and converted by SQL Server when it is compared with Qty; the text
        ' only references it when RB_QTY_Less_1 is checked, and the guard at the top ties that
        ' option to a non-empty T_NUM.
        cmd.Parameters.AddWithValue("@Qty", T_NUM.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        adp = New SqlClient.SqlDataAdapter(cmd)
        ' The 360-second timeout is set on cmd, which is also the adapter's SelectCommand, so it
        ' applies to both executions below.
        cmd.CommandTimeout = 360
        Dim dv As New DataTable

        ' The connection is opened here and closed explicitly, because Fill leaves a connection
        ' open if it was already open.
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        ' Fill loads the Category, Range, TotalCount and TotalWeight rows into dv; a filter set
        ' that matches nothing gives an empty table and an empty grid.
        adp.Fill(dv)
        con.Close()
        DG.DataSource = dv
        ' Column 0 is Temp.Category, so the grid shows Range, TotalCount and TotalWeight, and a
        ' category that spans several ranges appears as several rows.
        DG.Columns(0).Visible = False

    End Sub
End Class
