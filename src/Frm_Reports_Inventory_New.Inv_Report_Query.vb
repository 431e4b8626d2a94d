' Builds one SQL Server query in the form's shared sql string, listing inventory rows with derived
' weight, cost and selling columns for the inventory report. The query joins four SELECT branches
' with UNION ALL. The first two take Gold PO, Diamond PO and Production rows, split by whether
' weight calculations are skipped. The third takes Purchase Order rows of item type Piece, and the
' fourth takes Purchase Order rows of item type Bulk. Each branch appends its own copy of the
' filters read from the form's controls and from the CT_ID, S_ID and MySupplierFilter fields,
' while prices, metal rates and purity factors from Frm_Main are written into the text as
' literals. The method only assembles the statement and does not run it, so the query is executed
' by whatever reads sql afterwards.
Imports System.ComponentModel
Imports System.Data.Sql

Partial Public Class Frm_Reports_Inventory_New
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Assigns sql once at the start and then only appends, so the finished text follows the order
    ''' of the branches below. Every branch must yield the same number of columns in the same order,
    ''' because UNION ALL matches columns by position and takes the result names from the first
    ''' SELECT. Each filter is repeated per branch, so changing one means editing every copy. The
    ''' sets are not identical: the Piece branch has no External_Ref_Number filter, and the Bulk
    ''' branch has neither that nor the quantity filter.
    ''' </summary>
    Sub Inv_Report_Query()


        Dim td As Date = Today

        ' First branch: Gold PO, Diamond PO and Production rows whose Skip_Weight_Calculations is
        ' 0 or null. Cons_Qty sums the quantity of consignment detail lines for this stock item
        ' that are Pending, whose header has O_Status '1' and a date equal to the line's
        ' Entry_Date, with neither side deleted; ISNULL turns the no-match case into 0. Stored
        ' per-unit totals are multiplied by Qty. Total Cost keeps T_Total_Cost when
        ' Fixed_Cost_Price is '1'; otherwise it adds the 18K equivalent priced at
        ' Gold_Buying_18K_Real, e.g. overall 100, equivalent 2, rate 50, Qty 3 gives (100+2*50)*3
        ' = 600.
        sql = " select    Entry_Date,Barcode, Category, Description,Inventory_Type,G_Item_Type,Qty,ISNULL((select sum(dd.qty) from Consignment_Details dd, Consignment_Main dm where dm.O_date=dd.Entry_Date and dd.O_ID=dm.O_ID and dd.Delete_Flag=0 and dm.Delete_Flag=0
 and dd.Stock_ID=I.id and dd.Status='Pending' and dm.O_Status='1'),0)as [Cons_Qty],
        G_Stock_Type,G_Weight_Gold,G_Loss,G_Stock_Type2,G_Weight_Gold2,G_Loss2,MD_Carat as [Carat Part1], OD_Carat as [Carat Part2],
        CS_Carat as [Carat Part3],Gold_Ounce,Silver_Ounce,Fixed_Selling_Price,T_Equivalent_Gold_18K*Qty as [Equivalent 18K],
        T_Equivalent_Silver_952*Qty as [Equivalent Silver],T_Total_Labor*Qty as [Total Labor],
        T_Total_Diamonds_Stones*Qty as [Total Diamonds/Stones],
         Case  Fixed_Cost_Price When '1' then T_Total_Cost *Qty Else (T_Overall_Cost + T_Equivalent_Gold_18K* (" & Frm_Main.Gold_Buying_18K_Real & "))*Qty End
        as [Total Cost]
            ,T_Profit_Percentage,
       "
        ' Total Selling depends on two Frm_Main settings. Every variant keeps the stored
        ' T_Total_Selling times Qty when Fixed_Selling_Price is '1', and only the non-fixed
        ' formula changes. The text before this point ends with a comma after T_Profit_Percentage,
        ' and the alias is appended after the If block, so each variant must be a bare expression
        ' with no comma or alias of its own.
        If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "1" Then
            ' With the skip setting at "1" the profit figure is ignored: (T_Overall_Selling + 18K
            ' equivalent × Gold_Selling_18K) × Qty, e.g. (150 + 2×60) × 2 = 540.
            sql = sql & "      Case  Fixed_Selling_Price When '1' then T_Total_Selling *Qty Else (T_Overall_Selling + T_Equivalent_Gold_18K* (" & Frm_Main.Gold_Selling_18K & "))*Qty End
                    "
        Else
            ' Only the exact string Percentage selects the percentage formula; any other
            ' Conf_Margin_Profit value, including an empty one, takes the multiplier formula
            ' below.
            If Frm_Main.Conf_Margin_Profit = "Percentage" Then
                ' Percentage mode adds T_Profit_Percentage percent of the metal-inclusive base
                ' before multiplying by Qty: a base of 200 with 25 gives 200 + 200×0.01×25 = 250,
                ' and Qty 2 gives 500. The base is written out twice instead of being factored, so
                ' both copies must be kept identical when edited.
                sql = sql & "      Case  Fixed_Selling_Price When '1' then T_Total_Selling *Qty Else ((T_Overall_Selling + T_Equivalent_Gold_18K* (" & Frm_Main.Gold_Selling_18K & "))+ (T_Overall_Selling + T_Equivalent_Gold_18K* (" & Frm_Main.Gold_Selling_18K & "))*0.01*T_Profit_Percentage ) *Qty End
                       "
            Else
                ' Here T_Profit_Percentage is used as a direct factor on the base, not as a
                ' percentage: a base of 200 with a value of 1.3 gives 260 per unit before Qty.
                sql = sql & "      Case  Fixed_Selling_Price When '1' then T_Total_Selling *Qty Else ((T_Overall_Selling + T_Equivalent_Gold_18K* (" & Frm_Main.Gold_Selling_18K & "))*T_Profit_Percentage ) *Qty End
      "


            End If
        End If

        ' Closes the selling expression with its alias, adds the remaining columns and opens the
        ' WHERE clause. DAYS counts calendar-day boundaries crossed from Entry_Date to now, so an
        ' item entered late yesterday shows 1. Rows with Skip_Weight_Calculations '1' are left to
        ' the second branch. A row holding any value other than 0, 1 or null matches neither of
        ' the first two branches.
        sql = sql & " as [Total Selling] ,
            T_Equivalent_Platinum*Qty as [Equivalent Platinum],Collection,Model ,
            External_Ref_Number,warehouse,
            DateDiff(day,Entry_Date,GETDATE()) AS DAYS,G_Size From Inventory I Where delete_flag='0' 
            and (Skip_Weight_Calculations='0' or Skip_Weight_Calculations is null)
                    and Inventory_Type in ('Gold PO','Diamond PO','Production') "
        ' Each optional filter is appended only when its control has text or is checked, and each
        ' fragment starts with its own space and And, so the fragments can be chained in any
        ' order. Typed text passes through Sql_Text before being quoted, so an embedded apostrophe
        ' stays inside the literal.
        If CB_Warehouse.Text <> "" Then
            sql = sql & " And warehouse='" & Sql_Text(CB_Warehouse.Text) & "' "

        End If

        ' Colour and origin filters are exact matches on the combo text.
        If CB_COLOR.Text <> "" Then
            sql = sql & " And G_Color='" & Sql_Text(CB_COLOR.Text) & "' "

        End If


        If CB_Origin.Text <> "" Then
            sql = sql & " And  Origin='" & Sql_Text(CB_Origin.Text) & "' "

        End If


        ' Item_Group must equal CB_Group's text exactly; an empty combo means no group filter.
        If CB_Group.Text <> "" Then
            sql = sql & " and Item_Group= '" & Sql_Text(CB_Group.Text) & "' "

        End If


        ' CB_Inventory_Type adds an equality test on top of this branch's fixed Inventory_Type
        ' list. Picking a type outside that list empties the branch; picking Purchase Order, for
        ' instance, leaves only the two Purchase Order branches.
        If CB_Inventory_Type.Text <> "" Then
            sql = sql & " And Inventory_Type='" & Sql_Text(CB_Inventory_Type.Text) & "' "

        End If

        ' Collection and item type are exact matches. Choosing Bulk as the item type also empties
        ' the Piece branch, and choosing Piece empties the Bulk branch, since those branches fix
        ' G_Item_Type themselves.
        If CB_Collection.Text <> "" Then
            sql = sql & " And Collection='" & Sql_Text(CB_Collection.Text) & "' "

        End If

        If CB_Item_Type.Text <> "" Then
            sql = sql & " And G_Item_Type='" & Sql_Text(CB_Item_Type.Text) & "' "

        End If


        If CB_Price_Range.Text <> "" Then
            ' The price-range combo's selected item is read by the field names From_Value and
            ' To_Value through late-bound default-member access. If the combo shows text while
            ' nothing is selected, SelectedItem is Nothing and the lookup throws. Both bounds are
            ' inclusive. In this branch they are compared with T_Total_Selling, the stored
            ' per-unit price, not with the computed Total Selling column.
            sql = sql & " And T_Total_Selling BETWEEN '" & Sql_Text(CB_Price_Range.SelectedItem("From_Value").ToString) & "' and '" & Sql_Text(CB_Price_Range.SelectedItem("To_Value").ToString) & "' "
        End If


        ' External reference and barcode (T_S_REF_NUMBER) are exact matches, so a partial entry
        ' returns no rows from this branch.
        If T_EXTERNAL_REF_NUMBER.Text <> "" Then
            sql = sql & "  And External_Ref_Number = '" & Sql_Text(T_EXTERNAL_REF_NUMBER.Text) & "' "

        End If


        If T_S_REF_NUMBER.Text <> "" Then
            sql = sql & "  And Barcode = '" & Sql_Text(T_S_REF_NUMBER.Text) & "' "

        End If
        ' When All is not chosen, the Diamond and Gold radio buttons add an Inventory_Type list.
        ' This branch already requires Gold PO, Diamond PO or Production, so Diamond leaves it
        ' unchanged and Gold makes it return no rows. In the Purchase Order branches the effect is
        ' reversed, so these buttons decide which branches contribute rows.
        If RB_Inventory_Type_All.Checked = False Then

            If RB_Inventory_Type_Diamond.Checked = True Then
                sql = sql & " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked = True Then
                sql = sql & " and Inventory_Type in ('Purchase Order')"
            End If

        End If


        ' Drops rows whose primary stock type is Other; G_Stock_Type2 is not tested.
        If CB_Exclude_Other.Checked = True Then
            sql = sql & "   and G_Stock_Type <> 'Other'  "

        End If


        ' Size is an exact match on G_Size.
        If T_S_SIZE.Text <> "" Then
            sql = sql & " And G_Size='" & Sql_Text(T_S_SIZE.Text) & "' "

        End If
        If T_Model.Text <> "" Then

            ' Model, Other3, Other4 and Description use LIKE with % on both sides, so they match
            ' substrings. The remaining text filters require exact equality.
            sql = sql & "  And Model like '%" & Sql_Text(T_Model.Text) & "%' "
        End If
        If CB_Other1.Text <> "" Then

            ' Other1 and Other2 are exact matches, while Other3 and Other4 below match substrings.
            sql = sql & " And Other1 ='" & Sql_Text(CB_Other1.Text) & "' "

        End If
        If CB_Other2.Text <> "" Then

            sql = sql & " And Other2 ='" & Sql_Text(CB_Other2.Text) & "' "

        End If
        If CB_Other3.Text <> "" Then

            sql = sql & "  And Other3 like '%" & Sql_Text(CB_Other3.Text) & "%' "

        End If

        If T_Other4.Text <> "" Then

            sql = sql & "  And Other4 like '%" & Sql_Text(T_Other4.Text) & "%' "

        End If


        ' Both bounds are built from the pickers' displayed text with a fixed time appended, so
        ' the range runs from midnight of DTP_From's day through the last second of DTP_TO's day,
        ' inclusive. The server parses these literals as dates, so the pickers' display format
        ' must be one it accepts.
        If CB_ALL_DATES.Checked = False Then
            sql = sql & "  and entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
        End If


        ' CT_ID and S_ID are form fields. In VB an empty string and Nothing both compare equal to
        ' "", so either value leaves out the filter.
        If CT_ID <> "" Then
            sql = sql & " and CT_ID ='" & Sql_Text(CT_ID) & "' "
        End If
        If S_ID <> "" Then
            sql = sql & " and S_ID ='" & Sql_Text(S_ID) & "' "
        End If
        ' Greater Zero keeps rows with Qty above 0. RB_QTY_Less_1 keeps rows with Qty at or below
        ' the number typed in T_NUM, e.g. 5 keeps everything up to 5, including zero and
        ' negatives. With neither radio checked, no quantity filter is added.
        If RB_QTY_Greater_Zero.Checked = True Then
            sql = sql & " and QTY > 0 "

        ElseIf RB_QTY_Less_1.Checked = True Then

            sql = sql & " and Qty <= '" & Sql_Text(T_NUM.Text) & "'  "
        End If


        ' The description filter matches a substring anywhere in Description.
        If T_Description.Text <> "" Then
            sql = sql & " and Description like '%" & Sql_Text(T_Description.Text) & "%' "
        End If

        ' The selling filter applies only when both bounds are filled; a single bound on its own
        ' is ignored.
        If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then

            ' Rewrites each bound in its box as the parsed Double, so the literal below is a plain
            ' number, e.g. " 12" becomes 12. If a conversion fails, the empty Catch leaves that
            ' text as typed, and MIN may already be rewritten when MAX fails. The rewritten text
            ' stays in the boxes, so the Piece and Bulk branches, which do not convert again, read
            ' the normalized values.
            Try
                T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
            Catch
            End Try
            ' With CB_Labor_Selling checked, the bounds apply to the per-weight labor selling
            ' price, and only rows with G_Labor_Selling_Fixed 0 are kept. Otherwise they apply to
            ' the stored T_Total_Selling.
            If CB_Labor_Selling.Checked = True Then
                sql = sql & " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN '" & Sql_Text(T_PRICE_MIN.Text) & "' and '" & Sql_Text(T_PRICE_MAX.Text) & "' "
            Else
                sql = sql & " AND T_Total_Selling   BETWEEN '" & Sql_Text(T_PRICE_MIN.Text) & "' and '" & Sql_Text(T_PRICE_MAX.Text) & "' "
            End If
        End If

        ' Follows the same rules as the selling filter, applied to cost: both bounds are required,
        ' they are normalized in place through CDbl, and they are tested against either the labor
        ' cost price (with zero fixed labor cost) or T_Total_Cost.
        If T_Cost_Max.Text <> "" And T_Cost_Min.Text <> "" Then

            Try
                T_Cost_Min.Text = CDbl(T_Cost_Min.Text)
                T_Cost_Max.Text = CDbl(T_Cost_Max.Text)
            Catch
            End Try
            If CB_Labor_Cost.Checked = True Then
                sql = sql & " And G_Labor_Cost_Fixed ='0' AND G_Labor_Cost_Price   BETWEEN '" & Sql_Text(T_Cost_Min.Text) & "' and '" & Sql_Text(T_Cost_Max.Text) & "' "
            Else
                sql = sql & " AND T_Total_Cost   BETWEEN '" & Sql_Text(T_Cost_Min.Text) & "' and '" & Sql_Text(T_Cost_Max.Text) & "' "
            End If
        End If


        ' The currency radios keep only rows whose Secondary_Currency_Flag is '1' or '0'; with
        ' neither checked, both kinds are listed.
        If RB_Curr_Sec.Checked = True Then

            sql = sql & " and Secondary_Currency_Flag='1' "

        ElseIf RB_Curr_Prim.Checked = True Then

            sql = sql & " and Secondary_Currency_Flag='0' "

        End If

        ' Either supplier check box runs Filter_My_Suppliers and then appends MySupplierFilter as
        ' it stands. That field must therefore hold a fragment carrying its own leading space and
        ' And. The same call and append are repeated in every branch.
        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then

            Filter_My_Suppliers()
            sql = sql & MySupplierFilter
        End If


        ' Second branch: the same inventory types, with Skip_Weight_Calculations '1'. Its
        ' unaliased fifth derived column takes the name Equivalent 18K from the first branch and
        ' sums two CASEs. Each CASE scales G_Weight_Gold or G_Weight_Gold2 times qty by a per-type
        ' factor over 750, counting 18k as 1 and unlisted types as 0. For example, weight 10, qty
        ' 2 and 10K give 10×2×417/750 = 11.12. Cost and selling here add no metal value.
        sql = sql & " Union All" & " select    Entry_Date,Barcode, Category, Description,Inventory_Type,G_Item_Type,Qty,ISNULL((select sum(dd.qty) from Consignment_Details dd, Consignment_Main dm where dm.O_date=dd.Entry_Date and dd.O_ID=dm.O_ID and dd.Delete_Flag=0 and dm.Delete_Flag=0
 and dd.Stock_ID=I.id and dd.Status='Pending' and dm.O_Status='1'),0)as [Cons_Qty],
        G_Stock_Type,G_Weight_Gold,G_Loss,G_Stock_Type2,G_Weight_Gold2,G_Loss2,MD_Carat as [Carat Part1], OD_Carat as [Carat Part2],
        CS_Carat as [Carat Part3],Gold_Ounce,Silver_Ounce,Fixed_Selling_Price,
        ((case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END ))+
        ((case G_Stock_Type2 when  '18k' then G_Weight_Gold2*qty when '8K' then G_Weight_Gold2*qty*333/750 when '10K' then G_Weight_Gold2*qty*417/750 when '16K' then G_Weight_Gold2*qty*667/750 when '17K' then G_Weight_Gold2*qty*708/750 when '9K' then G_Weight_Gold2*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold2*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold2*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold2*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold2*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END )),
        T_Equivalent_Silver_952*Qty as [Equivalent Silver],T_Total_Labor*Qty as [Total Labor],
        T_Total_Diamonds_Stones*Qty as [Total Diamonds/Stones],
        Case  Fixed_Cost_Price When '1' then T_Total_Cost *Qty Else (T_Overall_Cost )*Qty End
        as [Total Cost],T_Profit_Percentage,"
        ' Uses the same three selling variants as the first branch but on T_Overall_Selling alone.
        ' For example, percentage mode with overall 200, 25 percent and Qty 2 gives (200 + 50) × 2
        ' = 500.
        If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "1" Then
            sql = sql & "      Case  Fixed_Selling_Price When '1' then T_Total_Selling *Qty Else (T_Overall_Selling )*Qty End
                    "
        Else
            If Frm_Main.Conf_Margin_Profit = "Percentage" Then
                sql = sql & "      Case  Fixed_Selling_Price When '1' then T_Total_Selling *Qty Else ((T_Overall_Selling )+ (T_Overall_Selling )*0.01*T_Profit_Percentage ) *Qty End
                       "
            Else
                sql = sql & "      Case  Fixed_Selling_Price When '1' then T_Total_Selling *Qty Else ((T_Overall_Selling )*T_Profit_Percentage ) *Qty End
      "


            End If
        End If


        ' Requires Skip_Weight_Calculations to be exactly '1', so null rows stay in the first
        ' branch and no row appears in both branches.
        sql = sql & " as [Total Selling] ,
            T_Equivalent_Platinum*Qty as [Equivalent Platinum],Collection,Model 
            ,External_Ref_Number,warehouse,
             DateDiff(day,Entry_Date,GETDATE()) AS DAYS,G_Size From Inventory I Where delete_flag='0' and Skip_Weight_Calculations='1'
                    and Inventory_Type in ('Gold PO','Diamond PO','Production') "
        ' These filters repeat the first branch's filters in a different order. The order does not
        ' change the result, because every fragment is joined with And.
        If CB_Warehouse.Text <> "" Then
            sql = sql & " And warehouse='" & Sql_Text(CB_Warehouse.Text) & "' "

        End If

        If CB_Collection.Text <> "" Then
            sql = sql & " And Collection='" & Sql_Text(CB_Collection.Text) & "' "

        End If

        If CB_Item_Type.Text <> "" Then
            sql = sql & " And G_Item_Type='" & Sql_Text(CB_Item_Type.Text) & "' "

        End If


        If CB_Price_Range.Text <> "" Then
            sql = sql & " And T_Total_Selling BETWEEN '" & Sql_Text(CB_Price_Range.SelectedItem("From_Value").ToString) & "' and '" & Sql_Text(CB_Price_Range.SelectedItem("To_Value").ToString) & "' "
        End If


        If CB_Group.Text <> "" Then
            sql = sql & " and Item_Group= '" & Sql_Text(CB_Group.Text) & "' "

        End If


        If T_EXTERNAL_REF_NUMBER.Text <> "" Then
            sql = sql & "  And External_Ref_Number = '" & Sql_Text(T_EXTERNAL_REF_NUMBER.Text) & "' "

        End If


        If T_S_REF_NUMBER.Text <> "" Then
            sql = sql & "  And Barcode = '" & Sql_Text(T_S_REF_NUMBER.Text) & "' "

        End If
        If RB_Inventory_Type_All.Checked = False Then

            If RB_Inventory_Type_Diamond.Checked = True Then
                sql = sql & " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked = True Then
                sql = sql & " and Inventory_Type in ('Purchase Order')"
            End If

        End If


        If T_S_SIZE.Text <> "" Then
            sql = sql & " And G_Size='" & Sql_Text(T_S_SIZE.Text) & "' "

        End If
        If CB_Exclude_Other.Checked = True Then
            sql = sql & "   and G_Stock_Type <> 'Other'  "

        End If
        If CB_COLOR.Text <> "" Then
            sql = sql & " And G_Color='" & Sql_Text(CB_COLOR.Text) & "' "

        End If


        If CB_Origin.Text <> "" Then
            sql = sql & " And  Origin='" & Sql_Text(CB_Origin.Text) & "' "

        End If
        If CB_Other1.Text <> "" Then

            sql = sql & " And Other1 ='" & Sql_Text(CB_Other1.Text) & "' "

        End If
        If CB_Other2.Text <> "" Then

            sql = sql & " And Other2 ='" & Sql_Text(CB_Other2.Text) & "' "

        End If
        If CB_Other3.Text <> "" Then

            sql = sql & "  And Other3 like '%" & Sql_Text(CB_Other3.Text) & "%' "

        End If

        If T_Other4.Text <> "" Then

            sql = sql & "  And Other4 like '%" & Sql_Text(T_Other4.Text) & "%' "

        End If

        If CB_Inventory_Type.Text <> "" Then
            sql = sql & " And Inventory_Type='" & Sql_Text(CB_Inventory_Type.Text) & "' "

        End If

        If T_Model.Text <> "" Then

            sql = sql & "  And Model like '%" & Sql_Text(T_Model.Text) & "%' "
        End If
        If CB_ALL_DATES.Checked = False Then
            sql = sql & "  and entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
        End If


        If CT_ID <> "" Then
            sql = sql & " and CT_ID ='" & Sql_Text(CT_ID) & "' "
        End If
        If S_ID <> "" Then
            sql = sql & " and S_ID ='" & Sql_Text(S_ID) & "' "
        End If
        If RB_QTY_Greater_Zero.Checked = True Then
            sql = sql & " and QTY > 0 "

        ElseIf RB_QTY_Less_1.Checked = True Then

            sql = sql & " and Qty <= '" & Sql_Text(T_NUM.Text) & "'  "
        End If

        If T_Description.Text <> "" Then
            sql = sql & " and Description like '%" & Sql_Text(T_Description.Text) & "%' "
        End If
        If RB_Curr_Sec.Checked = True Then

            sql = sql & " and Secondary_Currency_Flag='1' "

        ElseIf RB_Curr_Prim.Checked = True Then

            sql = sql & " and Secondary_Currency_Flag='0' "

        End If
        ' The CDbl step runs again here on text the first branch has already normalized, which
        ' leaves valid numbers as they are.
        If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then

            Try
                T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
            Catch
            End Try
            If CB_Labor_Selling.Checked = True Then
                sql = sql & " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN '" & Sql_Text(T_PRICE_MIN.Text) & "' and '" & Sql_Text(T_PRICE_MAX.Text) & "' "
            Else
                sql = sql & " AND T_Total_Selling   BETWEEN '" & Sql_Text(T_PRICE_MIN.Text) & "' and '" & Sql_Text(T_PRICE_MAX.Text) & "' "
            End If
        End If

        If T_Cost_Max.Text <> "" And T_Cost_Min.Text <> "" Then

            Try
                T_Cost_Min.Text = CDbl(T_Cost_Min.Text)
                T_Cost_Max.Text = CDbl(T_Cost_Max.Text)
            Catch
            End Try
            If CB_Labor_Cost.Checked = True Then
                sql = sql & " And G_Labor_Cost_Fixed ='0' AND G_Labor_Cost_Price   BETWEEN '" & Sql_Text(T_Cost_Min.Text) & "' and '" & Sql_Text(T_Cost_Max.Text) & "' "
            Else
                sql = sql & " AND T_Total_Cost   BETWEEN '" & Sql_Text(T_Cost_Min.Text) & "' and '" & Sql_Text(T_Cost_Max.Text) & "' "
            End If
        End If


        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then

            Filter_My_Suppliers()
            sql = sql & MySupplierFilter
        End If





        ' Third branch: Purchase Order rows of item type Piece, whose values are computed from
        ' weight and labor fields rather than stored totals. Empty strings fill the three carat
        ' columns to keep the column count equal to the other branches. The literal starts with
        ' Union All and no leading space, so the preceding fragment must end in whitespace.
        sql = sql & "Union All" & " Select  Entry_Date,Barcode, Category, Description,Inventory_Type,
                  G_Item_Type,Qty,ISNULL((select sum(dd.qty) from Consignment_Details dd, Consignment_Main dm where dm.O_date=dd.Entry_Date and dd.O_ID=dm.O_ID and dd.Delete_Flag=0 and dm.Delete_Flag=0
 and dd.Stock_ID=I.id and dd.Status='Pending' and dm.O_Status='1'),0)as [Cons_Qty],
            G_Stock_Type,G_Weight_Gold,G_Loss,G_Stock_Type2,G_Weight_Gold2,G_Loss2,'','','',
                    Gold_Ounce,Silver_Ounce,Fixed_Selling_Price, "

        ' CB_Weight_After_Loss chooses the equivalent-weight column. Unchecked, it is the 18K
        ' equivalent of G_Weight_Gold times qty. Checked, it adds G_Loss percent of that value,
        ' e.g. an equivalent of 10 with G_Loss 5 gives 10 + 10×0.01×5 = 10.5. Only the primary
        ' weight and stock type are used in this branch.
        If CB_Weight_After_Loss.Checked = False Then
            sql = sql & "(case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END ), "
        Else
            sql = sql & "(case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END ) + 
                ((case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END ) *0.01 *G_Loss) , "
        End If

        ' Silver rows put their weight times qty in the silver column. The following labor column
        ' converts the per-weight and fixed labor costs by LBP_RATE_Buy for rows flagged '1',
        ' multiplying or dividing according to Currency_Control. For example, price 2, rate 1500,
        ' Multiply, weight 10, qty 1 and fixed 0 give 2×1500×10 = 30000.
        sql = sql & "(case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End), 
          case Secondary_Currency_Flag  when  '1' Then "
        If Frm_Main.Currency_Control = "Multiply" Then

            sql = sql & "(G_Labor_Cost_Price*" & Frm_Main.LBP_RATE_Buy & "*G_Weight_Gold*qty + G_Labor_Cost_Fixed*" & Frm_Main.LBP_RATE_Buy & "*Qty) "
        Else
            sql = sql & "(G_Labor_Cost_Price/" & Frm_Main.LBP_RATE_Buy & "*G_Weight_Gold*qty + G_Labor_Cost_Fixed/" & Frm_Main.LBP_RATE_Buy & "*Qty) "

        End If
        ' Rows not flagged '1' take their labor cost as stored: price per weight times weight
        ' times qty plus the fixed amount times Qty.
        sql = sql & "
                    ELSE
             (G_Labor_Cost_Price*G_Weight_Gold*qty + G_Labor_Cost_Fixed*Qty) 
                END"
        ' The '0' fills the diamonds/stones column. Total Cost is then converted labor, plus the
        ' 18K equivalent priced at Gold_Buying_18K_Real, plus silver weight priced at
        ' Silver_925_Buying. For example, labor 30 and an equivalent of 5 at 40 with no silver
        ' give 30 + 200 = 230.
        sql = sql & ",'0', 
     case Secondary_Currency_Flag  when  '1' Then "
        If Frm_Main.Currency_Control = "Multiply" Then

            sql = sql & " (G_Labor_Cost_Price*" & Frm_Main.LBP_RATE_Buy & "*G_Weight_Gold*qty + G_Labor_Cost_Fixed*" & Frm_Main.LBP_RATE_Buy & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Buying & ") "
        Else

            sql = sql & " (G_Labor_Cost_Price/" & Frm_Main.LBP_RATE_Buy & "*G_Weight_Gold*qty + G_Labor_Cost_Fixed/" & Frm_Main.LBP_RATE_Buy & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Buying & ") "

        End If

        ' Else part of the cost CASE, for rows not flagged '1'. It uses the same metal terms with
        ' labor unconverted.
        sql = sql & "
Else
(G_Labor_Cost_Price*G_Weight_Gold*qty + G_Labor_Cost_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Buying & ")
End
            "
        ' G_Margin_Profit fills the profit column. Total Selling is the selling base (converted
        ' labor selling plus metal priced at the selling rates) raised by G_Margin_Profit percent,
        ' with the base written out twice. For example, a base of 400 with margin 10 gives 400 +
        ' 400×0.01×10 = 440. The skip and Conf_Margin_Profit settings play no part in this branch.
        sql = sql & ",G_Margin_Profit, 
 case Secondary_Currency_Flag  when  '1' Then "
        If Frm_Main.Currency_Control = "Multiply" Then

            sql = sql & " ((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
        Else

            sql = sql & " ((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "

        End If


        sql = sql & "
Else
((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit)
End "

        ' Platinum rows put weight times qty in the platinum column. The WHERE clause limits this
        ' branch to Purchase Order rows whose G_Item_Type is Piece.
        sql = sql & ",(case G_Stock_Type when  'Platinum' then G_Weight_Gold*qty Else 0 End),Collection,model,
                External_Ref_Number,warehouse, DateDiff(day,Entry_Date,GETDATE()) AS DAYS, G_Size From Inventory I Where delete_flag='0'
                       and Inventory_Type in ('Purchase Order') and G_Item_Type = 'Piece' "

        ' Filters for the Piece branch start here.
        If CB_Warehouse.Text <> "" Then
            sql = sql & " And warehouse='" & Sql_Text(CB_Warehouse.Text) & "' "

        End If
        ' With Diamond chosen, this IN list contradicts the branch's Purchase Order condition and
        ' removes every Piece row; with Gold chosen, it repeats that condition.
        If RB_Inventory_Type_All.Checked = False Then

            If RB_Inventory_Type_Diamond.Checked = True Then
                sql = sql & " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked = True Then
                sql = sql & " and Inventory_Type in ('Purchase Order')"
            End If

        End If

        ' A WHERE clause cannot refer to a SELECT alias, so the price-range test rebuilds the
        ' whole selling expression, including its currency CASE and the Currency_Control choice.
        ' This copy must be kept in step with the column expression, or the filter and the shown
        ' total will stop agreeing. Here the range is tested against the computed total, not
        ' T_Total_Selling.
        If CB_Price_Range.Text <> "" Then
            sql = sql & " And 
             case Secondary_Currency_Flag  when  '1' Then "

            If Frm_Main.Currency_Control = "Multiply" Then

                sql = sql & " ((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
            Else

                sql = sql & " ((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "

            End If

            sql = sql & "
Else
((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit)
End "
            ' Closes the rebuilt expression with inclusive bounds taken from the selected range
            ' item.
            sql = sql & " BETWEEN '" & Sql_Text(CB_Price_Range.SelectedItem("From_Value").ToString) & "' and '" & Sql_Text(CB_Price_Range.SelectedItem("To_Value").ToString) & "' "
        End If


        ' The group, size, colour, origin and Other filters behave as in the earlier branches.
        If CB_Group.Text <> "" Then
            sql = sql & " and Item_Group= '" & Sql_Text(CB_Group.Text) & "' "

        End If


        If T_S_SIZE.Text <> "" Then
            sql = sql & " And G_Size='" & Sql_Text(T_S_SIZE.Text) & "' "

        End If
        If CB_COLOR.Text <> "" Then
            sql = sql & " And G_Color='" & Sql_Text(CB_COLOR.Text) & "' "

        End If


        If CB_Origin.Text <> "" Then
            sql = sql & " And  Origin='" & Sql_Text(CB_Origin.Text) & "' "

        End If
        If CB_Other1.Text <> "" Then

            sql = sql & " And Other1 ='" & Sql_Text(CB_Other1.Text) & "' "

        End If
        If CB_Other2.Text <> "" Then

            sql = sql & " And Other2 ='" & Sql_Text(CB_Other2.Text) & "' "

        End If
        If CB_Other3.Text <> "" Then

            sql = sql & "  And Other3 like '%" & Sql_Text(CB_Other3.Text) & "%' "

        End If

        If T_Other4.Text <> "" Then

            sql = sql & "  And Other4 like '%" & Sql_Text(T_Other4.Text) & "%' "

        End If
        If CB_Exclude_Other.Checked = True Then
            sql = sql & "   and G_Stock_Type <> 'Other'  "

        End If

        If T_S_REF_NUMBER.Text <> "" Then
            sql = sql & "  And Barcode = '" & Sql_Text(T_S_REF_NUMBER.Text) & "' "

        End If
        If CB_Collection.Text <> "" Then
            sql = sql & " And Collection='" & Sql_Text(CB_Collection.Text) & "' "

        End If

        If CB_Item_Type.Text <> "" Then
            sql = sql & " And G_Item_Type='" & Sql_Text(CB_Item_Type.Text) & "' "

        End If

        If CB_Inventory_Type.Text <> "" Then
            sql = sql & " And Inventory_Type='" & Sql_Text(CB_Inventory_Type.Text) & "' "

        End If

        If CB_ALL_DATES.Checked = False Then
            sql = sql & "  and entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
        End If
        ' The supplier filter is appended again for this branch, in the same way as before.
        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then

            Filter_My_Suppliers()
            sql = sql & MySupplierFilter
        End If
        If RB_Curr_Sec.Checked = True Then

            sql = sql & " and Secondary_Currency_Flag='1' "

        ElseIf RB_Curr_Prim.Checked = True Then

            sql = sql & " and Secondary_Currency_Flag='0' "

        End If
        ' The bounds are used as typed, or as already rewritten by the CDbl step in the first two
        ' branches.
        If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then

            ' Labor-selling mode works as in the earlier branches. Otherwise the computed selling
            ' total is rebuilt in full and tested, because its alias is not available in WHERE.
            If CB_Labor_Selling.Checked = True Then
                sql = sql & " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN '" & Sql_Text(T_PRICE_MIN.Text) & "' and '" & Sql_Text(T_PRICE_MAX.Text) & "' "
            Else
                sql = sql & "  And
             case Secondary_Currency_Flag  when  '1' Then "

                If Frm_Main.Currency_Control = "Multiply" Then
                    sql = sql & " ((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
                Else
                    sql = sql & " ((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "

                End If

                sql = sql & "
Else
((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit)
End "
                sql = sql & " BETWEEN '" & Sql_Text(T_PRICE_MIN.Text) & "' and '" & Sql_Text(T_PRICE_MAX.Text) & "' "


            End If


        End If
        ' In labor mode, tests the per-weight labor cost with zero fixed labor cost. Otherwise it
        ' rebuilds the full Piece cost expression and closes it with BETWEEN inside the same
        ' literal.
        If T_Cost_Max.Text <> "" And T_Cost_Min.Text <> "" Then
            If CB_Labor_Cost.Checked = True Then
                sql = sql & " And G_Labor_Cost_Fixed ='0' AND G_Labor_Cost_Price   BETWEEN '" & Sql_Text(T_Cost_Min.Text) & "' and '" & Sql_Text(T_Cost_Max.Text) & "' "
            Else
                sql = sql & "  And   case Secondary_Currency_Flag  when  '1' Then "

                If Frm_Main.Currency_Control = "Multiply" Then
                    sql = sql & " (G_Labor_Cost_Price*" & Frm_Main.LBP_RATE_Buy & "*G_Weight_Gold*qty + G_Labor_Cost_Fixed*" & Frm_Main.LBP_RATE_Buy & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Buying & ") "
                Else
                    sql = sql & " (G_Labor_Cost_Price/" & Frm_Main.LBP_RATE_Buy & "*G_Weight_Gold*qty + G_Labor_Cost_Fixed/" & Frm_Main.LBP_RATE_Buy & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Buying & ") "

                End If


                sql = sql & "
Else
(G_Labor_Cost_Price*G_Weight_Gold*qty + G_Labor_Cost_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Buying & ")
End

BETWEEN '" & Sql_Text(T_Cost_Min.Text) & "' and '" & Sql_Text(T_Cost_Max.Text) & "' "


            End If


        End If



        ' Model, CT_ID, S_ID, quantity and description filters follow, with the same meaning as in
        ' the other branches.
        If T_Model.Text <> "" Then
            sql = sql & "  And Model like '%" & Sql_Text(T_Model.Text) & "%' "
        End If
        If CT_ID <> "" Then
            sql = sql & " and CT_ID ='" & Sql_Text(CT_ID) & "' "
        End If
        If S_ID <> "" Then
            sql = sql & " and S_ID ='" & Sql_Text(S_ID) & "' "
        End If
        If RB_QTY_Greater_Zero.Checked = True Then
            sql = sql & " and QTY > 0 "

        ElseIf RB_QTY_Less_1.Checked = True Then

            sql = sql & " and Qty <= '" & Sql_Text(T_NUM.Text) & "'  "
        End If
        If T_Description.Text <> "" Then
            sql = sql & " and Description like '%" & Sql_Text(T_Description.Text) & "%' "
        End If

        ' Fourth branch: Purchase Order rows of item type Bulk, laid out column for column like
        ' the Piece branch, with empty carat columns.
        sql = sql & "Union All" & " Select  Entry_Date, Barcode, Category, Description, Inventory_Type, G_Item_Type, Qty,
            ISNULL((select sum(dd.qty) from Consignment_Details dd, Consignment_Main dm where dm.O_date=dd.Entry_Date and dd.O_ID=dm.O_ID and dd.Delete_Flag=0 and dm.Delete_Flag=0
 and dd.Stock_ID=I.id and dd.Status='Pending' and dm.O_Status='1'),0)as [Cons_Qty],
    G_Stock_Type, G_Weight_Gold, G_Loss, G_Stock_Type2, G_Weight_Gold2, G_Loss2,'','','',Gold_Ounce,Silver_Ounce,Fixed_Selling_Price,
"

        ' For bulk rows, the equivalent weight takes G_Weight_Gold without a qty factor, scaled by
        ' the same per-type factors over 750. When CB_Weight_After_Loss is checked, G_Loss percent
        ' is added as in the Piece branch.
        If CB_Weight_After_Loss.Checked = False Then
            sql = sql & "(case G_Stock_Type when  '18k' then G_Weight_Gold when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*708/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END ), "
        Else
            sql = sql & "(case G_Stock_Type when  '18k' then G_Weight_Gold when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*708/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END )
                        + ((case G_Stock_Type when  '18k' then G_Weight_Gold when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*708/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END )*0.01*G_Loss), "
        End If

        ' One literal builds the rest of the bulk SELECT in column order: silver weight, labor
        ' cost, '0' for stones, cost with metal at buying rates, G_Margin_Profit, selling raised
        ' by that margin, and platinum weight. No Secondary_Currency_Flag conversion is applied to
        ' these columns. The WHERE clause fixes G_Item_Type to Bulk.
        sql = sql & "(case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End), (G_Labor_Cost_Price*G_Weight_Gold + G_Labor_Cost_Fixed*Qty),'0', (G_Labor_Cost_Price*G_Weight_Gold + G_Labor_Cost_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*708/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Buying & ") , G_Margin_Profit,  ((G_Labor_Selling_Price*G_Weight_Gold + G_Labor_Selling_Fixed)+ (case G_Stock_Type when  '18k' then G_Weight_Gold when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750  when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*G_Weight_Gold + G_Labor_Selling_Fixed)+ (case G_Stock_Type when  '18k' then G_Weight_Gold when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) ,(case G_Stock_Type when  'Platinum' then G_Weight_Gold Else 0 End),
        Collection,Model,External_Ref_Number,warehouse, DateDiff(day,Entry_Date,GETDATE()) AS DAYS ,G_Size From Inventory I Where delete_flag='0'
                   and Inventory_Type in ('Purchase Order') and G_Item_Type = 'Bulk' "
        ' Filters for the Bulk branch start here.
        If CB_Warehouse.Text <> "" Then
            sql = sql & " And warehouse='" & Sql_Text(CB_Warehouse.Text) & "' "

        End If

        If CB_COLOR.Text <> "" Then
            sql = sql & " And G_Color='" & Sql_Text(CB_COLOR.Text) & "' "

        End If


        If CB_Origin.Text <> "" Then
            sql = sql & " And  Origin='" & Sql_Text(CB_Origin.Text) & "' "

        End If
        If CB_Other1.Text <> "" Then

            sql = sql & " And Other1 ='" & Sql_Text(CB_Other1.Text) & "' "

        End If
        If CB_Other2.Text <> "" Then

            sql = sql & " And Other2 ='" & Sql_Text(CB_Other2.Text) & "' "

        End If
        If CB_Other3.Text <> "" Then

            sql = sql & "  And Other3 like '%" & Sql_Text(CB_Other3.Text) & "%' "

        End If

        If T_Other4.Text <> "" Then

            sql = sql & "  And Other4 like '%" & Sql_Text(T_Other4.Text) & "%' "

        End If

        If T_Model.Text <> "" Then

            sql = sql & "  And Model like '%" & Sql_Text(T_Model.Text) & "%' "
        End If
        If CB_Group.Text <> "" Then
            sql = sql & " and Item_Group= '" & Sql_Text(CB_Group.Text) & "' "

        End If


        If T_S_REF_NUMBER.Text <> "" Then
            sql = sql & "  And Barcode = '" & Sql_Text(T_S_REF_NUMBER.Text) & "' "

        End If
        ' As in the Piece branch, Diamond removes every row here and Gold repeats the Purchase
        ' Order condition.
        If RB_Inventory_Type_All.Checked = False Then

            If RB_Inventory_Type_Diamond.Checked = True Then
                sql = sql & " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked = True Then
                sql = sql & " and Inventory_Type in ('Purchase Order')"
            End If

        End If


        If T_S_SIZE.Text <> "" Then
            sql = sql & " And G_Size='" & Sql_Text(T_S_SIZE.Text) & "' "

        End If

        ' The bulk price-range filter tests the currency-aware selling expression written with
        ' weights times qty, the same text used in the Piece branch.
        If CB_Price_Range.Text <> "" Then
            sql = sql & " And 
             case Secondary_Currency_Flag  when  '1' Then "

            If Frm_Main.Currency_Control = "Multiply" Then
                sql = sql & " ((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
            Else
                sql = sql & " ((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "

            End If

            sql = sql & "
Else
((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit)
End "
            sql = sql & " BETWEEN '" & Sql_Text(CB_Price_Range.SelectedItem("From_Value").ToString) & "' and '" & Sql_Text(CB_Price_Range.SelectedItem("To_Value").ToString) & "' "
        End If

        If CB_Inventory_Type.Text <> "" Then
            sql = sql & " And Inventory_Type='" & Sql_Text(CB_Inventory_Type.Text) & "' "

        End If
        If CB_Exclude_Other.Checked = True Then
            sql = sql & "   and G_Stock_Type <> 'Other'  "

        End If
        ' The date range covers the pickers' days inclusively, as in the other branches.
        If CB_ALL_DATES.Checked = False Then
            sql = sql & "  and entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
        End If
        If CB_Collection.Text <> "" Then
            sql = sql & " And Collection='" & Sql_Text(CB_Collection.Text) & "' "

        End If


        If CB_Item_Type.Text <> "" Then
            sql = sql & " And G_Item_Type='" & Sql_Text(CB_Item_Type.Text) & "' "

        End If


        ' CT_ID and S_ID are skipped when empty or Nothing.
        If CT_ID <> "" Then
            sql = sql & " and CT_ID ='" & Sql_Text(CT_ID) & "' "
        End If
        If S_ID <> "" Then
            sql = sql & " and S_ID ='" & Sql_Text(S_ID) & "' "
        End If

        ' The currency radios and the supplier filter follow, as in the earlier branches.
        If RB_Curr_Sec.Checked = True Then

            sql = sql & " and Secondary_Currency_Flag='1' "

        ElseIf RB_Curr_Prim.Checked = True Then

            sql = sql & " and Secondary_Currency_Flag='0' "

        End If
        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then

            Filter_My_Suppliers()
            sql = sql & MySupplierFilter
        End If


        ' In the non-labor case, the bulk selling filter rebuilds the Piece-style selling
        ' expression and tests it against the inclusive bounds.
        If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then

            If CB_Labor_Selling.Checked = True Then
                sql = sql & " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN '" & Sql_Text(T_PRICE_MIN.Text) & "' and '" & Sql_Text(T_PRICE_MAX.Text) & "' "
            Else
                sql = sql & "  And
             case Secondary_Currency_Flag  when  '1' Then "

                If Frm_Main.Currency_Control = "Multiply" Then
                    sql = sql & " ((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
                Else
                    sql = sql & " ((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "

                End If

                sql = sql & "
Else
((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit)
End "
                sql = sql & " BETWEEN '" & Sql_Text(T_PRICE_MIN.Text) & "' and '" & Sql_Text(T_PRICE_MAX.Text) & "' "


            End If


        End If
        ' The bulk cost filter is built the same way as the Piece cost filter, either in labor
        ' mode or with the full rebuilt cost expression.
        If T_Cost_Max.Text <> "" And T_Cost_Min.Text <> "" Then
            If CB_Labor_Cost.Checked = True Then
                sql = sql & " And G_Labor_Cost_Fixed ='0' AND G_Labor_Cost_Price   BETWEEN '" & Sql_Text(T_Cost_Min.Text) & "' and '" & Sql_Text(T_Cost_Max.Text) & "' "
            Else
                sql = sql & "  And   case Secondary_Currency_Flag  when  '1' Then "

                If Frm_Main.Currency_Control = "Multiply" Then
                    sql = sql & " (G_Labor_Cost_Price*" & Frm_Main.LBP_RATE_Buy & "*G_Weight_Gold*qty + G_Labor_Cost_Fixed*" & Frm_Main.LBP_RATE_Buy & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Buying & ") "
                Else
                    sql = sql & " (G_Labor_Cost_Price/" & Frm_Main.LBP_RATE_Buy & "*G_Weight_Gold*qty + G_Labor_Cost_Fixed/" & Frm_Main.LBP_RATE_Buy & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Buying & ") "

                End If


                sql = sql & "
Else
(G_Labor_Cost_Price*G_Weight_Gold*qty + G_Labor_Cost_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Buying & ")
End

BETWEEN '" & Sql_Text(T_Cost_Min.Text) & "' and '" & Sql_Text(T_Cost_Max.Text) & "' "


            End If


        End If


        ' Description is the last clause. No ORDER BY is added, so the query does not fix the
        ' order of rows across the four branches.
        If T_Description.Text <> "" Then
            sql = sql & " and Description like '%" & Sql_Text(T_Description.Text) & "%' "
        End If


    End Sub

    ''' <summary>
    ''' Prepares a value for a single-quoted SQL literal by doubling each apostrophe, e.g. it's
    ''' becomes it''s. It leaves %, _ and brackets as they are, so LIKE filters still treat them as
    ''' wildcards.
    ''' </summary>
    Private Function Sql_Text(ByVal Value As String) As String
        ' Checked first because calling Replace on Nothing would throw; a missing value becomes an
        ' empty literal instead.
        If Value Is Nothing Then Return ""
        Return Value.Replace("'", "''")
    End Function

End Class
