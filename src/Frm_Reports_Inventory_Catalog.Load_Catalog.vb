' Builds one SQL Server query for the inventory catalog from the form's filter controls, runs it,
' binds the result to DG, then hides and formats columns. The query is a derived table over a
' UNION ALL of branches: Diamond/Gold PO rows, Production rows (split in two at @Migrated_ID when
' Migrated_Flag is 'True'), Purchase Order pieces and Purchase Order bulk. Every branch carries
' its own copy of the filter conditions, and the parameters are added once and shared by all
' branches. CT_ID and S_ID come from the category and supplier lookups, the barcode fragments from
' Filter_My_Barcodes and Filter_My_Barcodes_Match, and the rates from Frm_Main.
Imports System.Data.SqlClient

Partial Public Class Frm_Reports_Inventory_Catalog
    Inherits Form

    ''' <summary>
    ''' Builds and runs the catalog query from the form's filters and shows the result in DG.
    ''' Diamond PO and Gold PO, Production, Purchase Order pieces and Purchase Order bulk are each
    ''' read by their own SELECT and joined with UNION ALL.
    ''' </summary>
    Public Sub B_Load_Catalog_Click(sender As Object, e As EventArgs) Handles B_Load_Catalog.Click

        ' @Qty_Max is bound from T_NUM, so the "less than" quantity mode cannot run with an empty
        ' box.
        If RB_QTY_Less_1.Checked = True And T_NUM.Text = "" Then

            ' This check runs before any SQL is built. An empty T_NUM in the less-than mode stops
            ' the whole load, and DG keeps whatever it showed before.
            Cls_Other_Functions.LocalizedMsgBox("Qty Less Than is mandatory")
        Else

            ' When the filtered-barcodes option is on, a barcode grid with a single row counts as
            ' an empty list; that row is the new-entry row, which Filter_My_Barcodes also skips.
            ' If rows exist but all their Barcode and External cells are blank, Filter_My_Barcodes
            ' leaves MyBarcodeFilter empty, and the barcode filter then adds nothing.
            If CB_Load_Filetered_Barcodes.Checked = True And DG_Catalog_Barcodes.Rows.Count = 1 Then
                Cls_Other_Functions.LocalizedMsgBox("No Barcode Available for this Catalog")
            Else

                ' The select list of this first branch fixes the column names and order for the
                ' whole union, and every later branch must supply the same number of columns in
                ' the same positions. With the stone-details flag, detail rows that agree on every
                ' text field are merged into one Specs line. Example: two rows of 3 stones and 0.5
                ' ct each give one line that starts with 6 and carries 1ct. A stone total of 0 is
                ' left out of the line, and a value that TRY_CAST cannot read becomes NULL, which
                ' SUM skips.
                sql = " Select * from (select   Image_DB, "

                ' Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" picks how Specs is built for
                ' Diamond PO and Gold PO rows. With the flag, Specs comes only from grouped
                ' Inventory_Stone_Details. Otherwise it comes from the MD/OD/CS carat parts, the
                ' stone detail rows and the size.
                If Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then
                    ' Cons_Qty is the quantity out on consignment: detail rows with Status
                    ' 'Pending' whose main record has O_Status '1'. Details are matched to the
                    ' main record on O_date = Entry_Date and O_ID, and to this item on Stock_ID.
                    ' ISNULL turns "no such rows" into 0.
                    sql = sql & " Entry_Date,Barcode, External_Ref_Number,Category,Description,Inventory_Type,G_Item_Type,Qty," & vbCrLf &
                        " ISNULL((select sum(dd.qty) from Consignment_Details dd, Consignment_Main dm where dm.O_date=dd.Entry_Date and dd.O_ID=dm.O_ID and dd.Delete_Flag=0 and dm.Delete_Flag=0" & vbCrLf &
                        " and dd.Stock_ID=I.id and dd.Status='Pending' and dm.O_Status='1'),0)as [Cons_Qty]," & vbCrLf &
                        "G_Stock_Type,G_Weight_Gold," & vbCrLf &
                        "G_Loss,G_Stock_Type2,G_Weight_Gold2,G_Loss2,MD_Carat as [Carat Part1], OD_Carat as [Carat Part2], CS_Carat as [Carat Part3],Gold_Ounce,Silver_Ounce,Fixed_Selling_Price" &
                                    ",T_Equivalent_Gold_18K  as [Equivalent 18K],T_Equivalent_Silver_952  as [Equivalent Silver],T_Total_Labor  as [Total Labor],T_Total_Diamonds_Stones  as [Total Diamonds/Stones],T_Total_Cost   as [Total Cost],T_Profit_Percentage,T_Total_Selling   as [TotalSelling]," & vbCrLf &
                                       "                           (Select Specs = STUFF(
                 (Select char(10) + temp.Specs from 
                (

     Select    Case When Temp1.Stones = 0 Then '' Else Cast(Temp1.Stones as varchar(10)) End + ' ' + Temp1.Stone_Type  + Case  Temp1.Cut when '' then '' else ', '+ Temp1.Cut  + ' cut,' end
+ Temp1.Dimensions+ ' '+ Case  Approximate_Weight when '1' then 'Total Approximate Weight ' else 'Total Known Weight ' end 
+ CAST(Temp1.Carat as varchar(10)) + 'ct' + Case  Temp1.Color when '' then '' when ' ' then '' else ',Colour ' +Temp1.Color  end + Case  Temp1.Clarity when '' then '' when ' ' then '' else ', Claritiy ' +Temp1.Clarity  end+ ' ' +  Temp1.Certificate_Number as [Specs] 
From 

(
Select SUM(TRY_CAST(ISD.Carat AS FLOAT)) AS [Carat],
    SUM(TRY_CAST(ISD.Stones AS FLOAT)) AS [Stones],
isd.Stone_Type, isd.Cut,isd.Dimensions,Approximate_Weight, isd.Color ,isd.Clarity,isd.Certificate_Number
From
Inventory_Stone_Details ISD Where ISD.Delete_Flag='0' and ISD.Inv_ST_MID = I.Inv_ST_MID  and    I.Inv_ST_MID <>'0' and  I.Inv_ST_MID is not null  
Group by isd.Stone_Type, isd.Cut,isd.Dimensions,Approximate_Weight, isd.Color ,isd.Clarity,isd.Certificate_Number
)temp1
) temp
                FOR XML PATH ('')), 1, 1, ''
               ) )
               as [Specs] ,T_Equivalent_Platinum  as [Equivalent Platinum],Collection,T_Total_Selling_WS,
G_Tagged_Weight_Gold,Remarks,MD_Carat  
        From Inventory I Where delete_flag='0'  and  Inventory_Type in ('Diamond PO','Gold PO') and Show_Catalog='1'  "
                Else
                    ' Specs lines: each carat part (MD, OD, CS) appears only when its carat is not
                    ' null and not '0'. The stone detail rows follow, then 'Size:' when G_Size is
                    ' not ''. Each line is prefixed with char(10). FOR XML PATH('') joins the
                    ' lines into one string, and STUFF(..., 1, 1, '') drops the first char(10).
                    ' FOR XML also entity-encodes characters such as & and <.
                    sql = sql & "Entry_Date,Barcode, External_Ref_Number,Category,Description,Inventory_Type,G_Item_Type,Qty," & vbCrLf &
                        " ISNULL((select sum(dd.qty) from Consignment_Details dd, Consignment_Main dm where dm.O_date=dd.Entry_Date and dd.O_ID=dm.O_ID and dd.Delete_Flag=0 and dm.Delete_Flag=0" & vbCrLf &
                        " and dd.Stock_ID=I.id and dd.Status='Pending' and dm.O_Status='1'),0)as [Cons_Qty]," & vbCrLf &
                        "G_Stock_Type,G_Weight_Gold," & vbCrLf &
                        "G_Loss,G_Stock_Type2,G_Weight_Gold2,G_Loss2,MD_Carat as [Carat Part1], OD_Carat as [Carat Part2], " & vbCrLf &
                        "CS_Carat as [Carat Part3],Gold_Ounce,Silver_Ounce,Fixed_Selling_Price" & _
                        ",T_Equivalent_Gold_18K  as [Equivalent 18K]," & vbCrLf &
                        "T_Equivalent_Silver_952  as [Equivalent Silver],T_Total_Labor  as [Total Labor],T_Total_Diamonds_Stones  as [Total Diamonds/Stones],T_Total_Cost   as [Total Cost],T_Profit_Percentage,T_Total_Selling   as [TotalSelling]," & vbCrLf &
                                       "                           (Select Specs = STUFF(
                 (Select char(10) + temp.Specs from 
                ( Select isnull(I1.Prefix1,'')  + ' ' + CAST(I1.MD_Carat as varchar(10)) + '(CT) ' +isnull(I1.MD_Specs,'') + ' ' + CAST(I1.MD_Stones_Qty as varchar(10)) + '(st)' as [Specs] From Inventory I1 Where I1.ID = I.ID and I1.MD_Carat is not null and I1.MD_Carat <> '0'
       union all Select  isnull(I2.Prefix2,'') + '' + CAST(I2.OD_Carat as varchar(10)) + '(CT) ' +isnull(I2.OD_Specs,'') + ' ' + CAST(I2.OD_Stones_Qty as varchar(10)) + '(st)' From Inventory I2 Where i2.ID = I.ID and I2.OD_Carat is not null and I2.OD_Carat <>'0'
  union all Select  isnull(I3.Prefix3,'') + '' + CAST(I3.CS_Carat as varchar(10)) + '(CT) ' +isnull(I3.CS_Specs,'') + ' ' + CAST(I3.CS_Stones_Qty as varchar(10)) + '(st)' From Inventory I3 Where I3.ID = I.ID  and I3.CS_Carat is not null and I3.CS_Carat <>'0'
union all Select   CAST(isd.Stones as varchar(10)) + ' ' + isd.Stone_Type  + 
Case  isd.Cut when '' then '' else ', '+ isd.Cut  + ' cut,' end + isd.Dimensions+ ' '+ 
Case  Approximate_Weight when '1' then 'Total Approximate Weight ' else 'Total Known Weight ' end  + CAST(isd.Carat as varchar(10)) + 'ct' +
Case  isd.Color when '' then '' when ' ' then '' else ', Colour ' +isd.Color  end + Case  isd.Clarity when '' then '' when ' ' then '' else ',
Claritiy ' +isd.Clarity  end+ ' ' +  isd.Certificate_Number 
From Inventory_Stone_Details ISD Where ISD.Delete_Flag='0' and  ISD.Inv_ST_MID = I.Inv_ST_MID  and    I.Inv_ST_MID <>'0' and  I.Inv_ST_MID is not null  
union all Select  'Size:' + I4.G_Size From Inventory I4 Where I4.ID = I.ID  and I4.G_Size <>'') temp
                FOR XML PATH ('')), 1, 1, ''
               ) )
               as [Specs] ,T_Equivalent_Platinum  as [Equivalent Platinum],Collection,T_Total_Selling_WS,G_Tagged_Weight_Gold
,Remarks ,MD_Carat 
        From Inventory I Where delete_flag='0'  and  Inventory_Type in ('Diamond PO','Gold PO') and Show_Catalog='1'  "

                End If

                ' Each SELECT in the UNION has its own WHERE, so every filter is repeated once per
                ' branch. A filter added or changed here must be added or changed in every branch,
                ' or it will apply to only part of the catalog.
                If CB_Warehouse.Text <> "" Then
                    ' The warehouse is an exact match on the combo text. The @Warehouse parameter
                    ' is always added near the end, so only this condition decides whether the
                    ' warehouse filters; an empty combo keeps every warehouse.
                    sql = sql & " And warehouse=@Warehouse "
                End If


                ' The price filter applies only when both bounds are filled; a single bound is
                ' ignored. CDbl rewrites each box in place, so "05" becomes "5". If conversion
                ' fails, the Catch leaves the text as typed, and that text is what gets bound to
                ' @Price_Min/@Price_Max.
                If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then
                    ' Example: min '0100' and max '2e3' are rewritten as '100' and '2000'. If
                    ' either box holds text CDbl cannot read, the first failing assignment ends
                    ' the Try, so the min box may already have been rewritten when the max one
                    ' fails.
                    Try
                        T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                        T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
                    Catch
                    End Try

                    ' In labor-selling mode only items with no fixed labor charge ('0') are kept,
                    ' and the per-gram labor selling price is compared with the range instead of
                    ' the total.
                    If CB_Labor_Selling.Checked = True Then
                        ' The per-gram price is compared as stored, without weight or currency
                        ' rate. Example: range 5 to 10 keeps an item with labor selling price 7
                        ' and fixed charge '0', and drops the same item when its fixed charge is
                        ' anything else.
                        sql = sql & " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN @Price_Min and @Price_Max "
                    Else
                        ' In this branch the range is checked against the stored T_Total_Selling,
                        ' the same column the grid shows as TotalSelling.
                        sql = sql & " AND T_Total_Selling   BETWEEN @Price_Min and @Price_Max "
                    End If
                End If

                ' The price-range combo works independently of the min/max boxes, so when both are
                ' used a row must fall inside both. Example: range 100 to 500 together with min
                ' 300 and max 800 keeps only totals from 300 to 500.
                If CB_PRICE_RANGE.Text <> "" Then
                    sql = sql & " And T_Total_Selling BETWEEN @Range_From and @Range_To "
                End If

                ' Weight is the sum of both gold weights, with NULL counted as 0. Example: 5.2 g
                ' and NULL give 5.2 g.
                If T_WEIGHT_MAX.Text <> "" And T_WEIGHT_MIN.Text <> "" Then
                    ' BETWEEN includes both bounds, so bounds 5 and 10 keep totals of exactly 5
                    ' and exactly 10.
                    sql = sql & " AND   ( COALESCE(G_Weight_Gold, 0) + COALESCE(G_Weight_Gold2, 0)  )   BETWEEN @Weight_Min and @Weight_Max "
                End If
                If CB_COLOR.Text <> "" Then
                    ' G_Color must equal the combo text exactly. Unlike Description, no wildcard
                    ' is added.
                    sql = sql & " And G_Color=@Color "
                End If
                If CB_Stock_Type.Text <> "" Then
                    ' Only the first metal's G_Stock_Type is tested. An item whose second metal
                    ' (G_Stock_Type2) matches is not found by this filter.
                    sql = sql & " And G_Stock_Type=@Stock_Type "
                End If
                If CB_Origin.Text <> "" Then
                    ' Origin is an exact match on the combo text.
                    sql = sql & " And Origin=@Origin "
                End If
                If CT_ID <> "" Then
                    ' CT_ID is set by CB_S_Category_TextChanged only for an exact, undeleted
                    ' category name. Any other text clears both the combo and CT_ID, so this
                    ' condition disappears instead of returning no rows.
                    sql = sql & " and CT_ID=@CT_ID "
                End If

                If CB_Collection.Text <> "" Then
                    ' Collection is an exact match. The same @Collection parameter serves every
                    ' branch.
                    sql = sql & " And Collection=@Collection "
                End If

                ' When neither currency option is checked, items in both currencies are kept.
                If RB_Curr_Sec.Checked = True Then
                    ' Rows are chosen by their Secondary_Currency_Flag only. In this branch the
                    ' stored totals are shown as stored, in each row's own currency.
                    sql = sql & " and Secondary_Currency_Flag='1' "
                ElseIf RB_Curr_Prim.Checked = True Then
                    sql = sql & " and Secondary_Currency_Flag='0' "
                End If


                ' Each branch already fixes its own Inventory_Type. This filter therefore empties
                ' whole branches: "Gold" leaves only the Purchase Order branches, and "Diamond"
                ' leaves everything else.
                If RB_Inventory_Type_All.Checked = False Then
                    If RB_Inventory_Type_Diamond.Checked = True Then
                        ' In this branch the Diamond option keeps every row, because the branch
                        ' already holds only Diamond PO and Gold PO. The Gold option empties it,
                        ' since a row cannot be both one of those and 'Purchase Order'.
                        sql = sql & " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
                    ElseIf RB_Inventory_Type_Gold.Checked = True Then
                        sql = sql & " and Inventory_Type in ('Purchase Order')"
                    End If
                End If
                If T_S_REF_NUMBER.Text <> "" Then
                    ' T_S_REF_NUMBER is compared exactly with Barcode only. External_Ref_Number is
                    ' matched only through the barcode grid and Filter_My_Barcodes.
                    sql = sql & " And Barcode=@Barcode "
                End If

                If T_Description.Text <> "" Then
                    ' The text is bound as a parameter inside LIKE '%...%'. A % or _ typed by the
                    ' user still acts as a wildcard.
                    sql = sql & " And description like '%' + @Description + '%'"
                End If

                If CB_Other1.Text <> "" Then
                    ' Other1 and Other2 need an exact match, while Other3 and Other4 below match
                    ' anywhere inside the stored value.
                    sql = sql & " And Other1 =@Other1 "
                End If
                If CB_Other2.Text <> "" Then
                    sql = sql & " And Other2 =@Other2 "
                End If
                If CB_Other3.Text <> "" Then
                    ' Example: Other3 text 'ab' keeps values 'ab', 'xabx' and 'cab'.
                    sql = sql & "  And Other3 like '%' + @Other3 + '%' "
                End If
                If T_Other4.Text <> "" Then
                    sql = sql & "  And Other4 like '%' + @Other4 + '%' "
                End If
                If S_ID <> "" Then
                    ' S_ID is set by CB_Supplier_TextChanged only for an exact, undeleted supplier
                    ' name. Otherwise it is cleared and this condition is dropped.
                    sql = sql & " and S_ID =@S_ID "
                End If


                ' The dates are written into the SQL as the pickers' display text plus a time.
                ' Coverage runs from the start of the From day to 11:59:59 PM on the To day, and
                ' SQL Server must be able to parse that text format.
                If CB_ALL_DATES.Checked = False Then
                    sql = sql & " and entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
                End If
                ' "Greater than zero" and "at most T_NUM" exclude each other. When neither option
                ' is checked, quantity is not filtered.
                If RB_QTY_Greater_Zero.Checked = True Then
                    ' Only the qty column is compared with 0. Cons_Qty is computed separately and
                    ' is not subtracted here.
                    sql = sql & " and qty > 0 "
                ElseIf RB_QTY_Less_1.Checked = True Then
                    ' Example: T_NUM '1' keeps rows with qty 1, 0 and anything lower. The start of
                    ' this method checks T_NUM only for being non-empty.
                    sql = sql & " and qty <= @Qty_Max "
                End If

                ' Filter_My_Barcodes builds MyBarcodeFilter only here. The later branches append
                ' the same string without rebuilding it, so this call must stay ahead of them. The
                ' fragment is appended verbatim to the WHERE clause.
                If CB_Load_Filetered_Barcodes.Checked = True Then
                    Call Filter_My_Barcodes()
                    ' MyBarcodeFilter begins with ' and ', so it joins this WHERE directly. The
                    ' empty string in the concatenation changes nothing.
                    sql = sql & "" & MyBarcodeFilter
                End If
                ' Rows.Count above 1 means the match grid holds more than one row, new-entry row
                ' included. Filter_My_Barcodes_Match itself skips the new-entry row and blank
                ' barcodes.
                If DG_Match_Result.Rows.Count > 1 Then
                    ' Filter_My_Barcodes_Match is called only here, for the same reason. The later
                    ' branches reuse MyBarcodeFilter_Match as built at this point.
                    Call Filter_My_Barcodes_Match()
                    sql = sql & "" & MyBarcodeFilter_Match
                End If

                ' With migration on, Production rows are split at @Migrated_ID. Rows with a higher
                ' ID take their specs from Production_Details, and rows at or below it take them
                ' from the carat parts on the Inventory row. Without migration, every Production
                ' row uses Production_Details (the Else branch).
                If Migrated_Flag = "True" Then
                    ' Migrated_Flag is compared with the text 'True', and any other value takes
                    ' the non-migrated Else. Together, the two migrated branches cover every
                    ' Production row: IDs above @Migrated_ID go to the first, the rest to the
                    ' second.
                    sql = sql & " Union ALL "
                    ' This select list must line up column by column with the first branch. Its
                    ' MD_Carat, OD_Carat and CS_Carat have no alias, but the result keeps the
                    ' first branch's names Carat Part1 to Carat Part3.
                    sql = sql & " select    Image_DB, "
                    ' Specs here come from Production_Details lines whose PO_ID equals the
                    ' Ref_Number of the Production_Order that the item's PO_ID points to. Each
                    ' line reads carat with '(ct)', color, cut, clarity, stone type, stone size
                    ' and stone count with '(st)'. With SQL Server's default null concatenation, a
                    ' line with any NULL part becomes NULL and adds nothing to Specs.
                    sql = sql & " Entry_Date,Barcode, External_Ref_Number,Category,Description,Inventory_Type,G_Item_Type,Qty," & vbCrLf &
                        "  ISNULL((select sum(dd.qty) from Consignment_Details dd, Consignment_Main dm where dm.O_date=dd.Entry_Date and dd.O_ID=dm.O_ID and dd.Delete_Flag=0 and dm.Delete_Flag=0" & vbCrLf &
                        " and dd.Stock_ID=I.id and dd.Status='Pending' and dm.O_Status='1'),0)as [Cons_Qty]," & vbCrLf &
                        "G_Stock_Type,G_Weight_Gold,G_Loss,G_Stock_Type2,G_Weight_Gold2,G_Loss2,MD_Carat, OD_Carat, CS_Carat,Gold_Ounce,Silver_Ounce,Fixed_Selling_Price" &
                      ",T_Equivalent_Gold_18K  As [Equivalent 18K],T_Equivalent_Silver_952  As [Equivalent Silver],T_Total_Labor  As [Total Labor],T_Total_Diamonds_Stones  As [Total Diamonds/Stones],T_Total_Cost   As [Total Cost],T_Profit_Percentage,T_Total_Selling   As [Total_Selling], " & vbCrLf &
                      "(Select Specs = STUFF(
                 (SELECT char(10)  + (CAST(Carat as varchar(10))+ '(ct) ' + 
					Color + ' ' + Cut + ' ' + Clarity + ' ' + Stone_Type + ' ' + CAST(Stone_Size as varchar(10)) + ' ' + CAST(Stones_Qty as varchar(10)) + '(st)' )
					FROM Production_Details
                  where PO_ID in (Select Po.Ref_Number from Production_Order PO,
				 Inventory II where II.ID=I.ID and II.Delete_Flag='0' and PO.ID=II.PO_ID ) 
				 and carat is not null
                  FOR XML PATH ('')), 1, 1, ''
               ) ) ,T_Equivalent_Platinum   ,Collection,T_Total_Selling_WS,G_Tagged_Weight_Gold," & vbCrLf &
            "Remarks ,MD_Carat " & vbCrLf &
              "              From Inventory I Where delete_flag='0' and Show_Catalog='1'  and Inventory_Type = 'Production' and Id > @Migrated_ID  "
                    If CB_Warehouse.Text <> "" Then
                        ' The first branch's filters are repeated here for Production rows above
                        ' @Migrated_ID, in a different order. Order does not matter, because every
                        ' condition is joined with AND.
                        sql = sql & " And warehouse=@Warehouse "
                    End If

                    ' The boxes already hold the text converted for the first branch, so this
                    ' second CDbl pass produces the same values.
                    If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then
                        Try
                            T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                            T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
                        Catch
                        End Try

                        If CB_Labor_Selling.Checked = True Then
                            sql = sql & " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN @Price_Min and @Price_Max "
                        Else
                            ' Production rows are compared on their stored T_Total_Selling, as in
                            ' the first branch and unlike the Purchase Order branches.
                            sql = sql & " AND T_Total_Selling   BETWEEN @Price_Min and @Price_Max "
                        End If
                    End If

                    If RB_Inventory_Type_All.Checked = False Then
                        If RB_Inventory_Type_Diamond.Checked = True Then
                            ' Production rows survive the Diamond option, because 'Production' is
                            ' in its list, and vanish under the Gold option.
                            sql = sql & " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
                        ElseIf RB_Inventory_Type_Gold.Checked = True Then
                            sql = sql & " and Inventory_Type in ('Purchase Order')"
                        End If
                    End If

                    If RB_Curr_Sec.Checked = True Then
                        ' The currency option only selects rows. Production totals are shown as
                        ' stored, with no rate applied.
                        sql = sql & " and Secondary_Currency_Flag='1' "
                    ElseIf RB_Curr_Prim.Checked = True Then
                        sql = sql & " and Secondary_Currency_Flag='0' "
                    End If

                    If T_Description.Text <> "" Then
                        ' Uses the same @Description as the first branch, so one search text
                        ' filters every branch alike.
                        sql = sql & " And description like '%' + @Description + '%'"
                    End If

                    If CB_Other1.Text <> "" Then
                        sql = sql & " And Other1 =@Other1 "
                    End If
                    If CB_Other2.Text <> "" Then
                        sql = sql & " And Other2 =@Other2 "
                    End If
                    If CB_Other3.Text <> "" Then
                        ' Other3 is a combo, but like the Other4 text box it is matched as a
                        ' substring rather than exactly.
                        sql = sql & "  And Other3 like '%' + @Other3 + '%' "
                    End If
                    If T_Other4.Text <> "" Then
                        sql = sql & "  And Other4 like '%' + @Other4 + '%' "
                    End If
                    If CB_Collection.Text <> "" Then
                        sql = sql & " And Collection=@Collection "
                    End If
                    If CT_ID <> "" Then
                        ' The same CT_ID from the category lookup applies here, so a category
                        ' filter narrows Production rows too.
                        sql = sql & " and CT_ID=@CT_ID "
                    End If
                    If CB_Stock_Type.Text <> "" Then
                        sql = sql & " And G_Stock_Type=@Stock_Type "
                    End If
                    If CB_Origin.Text <> "" Then
                        sql = sql & " And Origin=@Origin "
                    End If
                    If T_S_REF_NUMBER.Text <> "" Then
                        ' The single-barcode search applies here as well, so a barcode belonging
                        ' to another branch leaves this half empty.
                        sql = sql & " And Barcode=@Barcode "
                    End If

                    If CB_PRICE_RANGE.Text <> "" Then
                        ' The price-range combo again tests the stored T_Total_Selling, the same
                        ' column the min/max filter uses for Production rows.
                        sql = sql & " And T_Total_Selling BETWEEN @Range_From and @Range_To "
                    End If


                    ' The dates are read from the pickers again, so every branch of one load uses
                    ' the same date range.
                    If CB_ALL_DATES.Checked = False Then
                        sql = sql & " and entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
                    End If
                    If RB_QTY_Greater_Zero.Checked = True Then
                        sql = sql & " and qty > 0 "
                    ElseIf RB_QTY_Less_1.Checked = True Then
                        ' @Qty_Max is the same T_NUM value in every branch.
                        sql = sql & " and qty <= @Qty_Max "
                    End If

                    If CB_COLOR.Text <> "" Then
                        sql = sql & " And G_Color=@Color "
                    End If
                    If T_WEIGHT_MAX.Text <> "" And T_WEIGHT_MIN.Text <> "" Then
                        ' The weight sum is computed per row, so a Production item with both metal
                        ' weights set is judged on their total.
                        sql = sql & " AND   ( COALESCE(G_Weight_Gold, 0) + COALESCE(G_Weight_Gold2, 0)  )   BETWEEN @Weight_Min and @Weight_Max "
                    End If
                    If S_ID <> "" Then
                        sql = sql & " and S_ID =@S_ID "
                    End If

                    If CB_Load_Filetered_Barcodes.Checked = True Then
                        ' MyBarcodeFilter is reused exactly as built for the first branch. Its IN
                        ' lists test Barcode and External_Ref_Number, which every branch reads
                        ' from Inventory, so the same text fits each branch.
                        sql = sql & "" & MyBarcodeFilter
                    End If
                    If DG_Match_Result.Rows.Count > 1 Then
                        ' MyBarcodeFilter_Match is reused as built for the first branch, with no
                        ' second call to Filter_My_Barcodes_Match.
                        sql = sql & "" & MyBarcodeFilter_Match
                    End If

                    ' Second half of the migrated split: Production rows at or below @Migrated_ID,
                    ' with specs from the carat parts and size. Unlike the first branch, stone
                    ' detail rows are not included.
                    sql = sql & " union all "

                    ' This half keeps Production rows with ID at or below @Migrated_ID. Example:
                    ' @Migrated_ID 500 sends ID 500 here and ID 501 to the half above, so no row
                    ' appears in both.
                    sql = sql & " select   Image_DB, "
                    ' In this half each Specs line reads prefix, carat with '(CT)', specs text and
                    ' stone count with '(st)'. The MD line puts a space after Prefix1, while the
                    ' OD and CS lines join Prefix2 and Prefix3 straight onto the carat. isnull
                    ' turns a missing prefix or specs text into an empty string, but a NULL stone
                    ' count still makes its line NULL.
                    sql = sql & " Entry_Date,Barcode, External_Ref_Number,Category,Description,Inventory_Type,G_Item_Type,Qty," & vbCrLf &
                    " ISNULL((select sum(dd.qty) from Consignment_Details dd, Consignment_Main dm where dm.O_date=dd.Entry_Date and dd.O_ID=dm.O_ID and dd.Delete_Flag=0 and dm.Delete_Flag=0" & vbCrLf &
                    " and dd.Stock_ID=I.id and dd.Status='Pending' and dm.O_Status='1'),0)as [Cons_Qty]," & vbCrLf &
                    "G_Stock_Type,G_Weight_Gold,G_Loss,G_Stock_Type2,G_Weight_Gold2,G_Loss2,MD_Carat, OD_Carat, CS_Carat,Gold_Ounce,Silver_Ounce,Fixed_Selling_Price" &
                  ",T_Equivalent_Gold_18K  as [Equivalent 18K],T_Equivalent_Silver_952  as [Equivalent Silver],T_Total_Labor  as [Total Labor],T_Total_Diamonds_Stones  as [Total Diamonds/Stones],T_Total_Cost   as [Total Cost],T_Profit_Percentage,T_Total_Selling   as [Total_Selling]," & vbCrLf &
                                       "                           (Select Specs = STUFF(
                 (Select char(10) + temp.Specs from 
                 ( Select isnull(I1.Prefix1,'')  + ' ' + CAST(I1.MD_Carat as varchar(10)) + '(CT) ' +isnull(I1.MD_Specs,'') + ' ' + CAST(I1.MD_Stones_Qty as varchar(10)) + '(st)' as [Specs] From Inventory I1 Where I1.ID = I.ID and I1.MD_Carat is not null and I1.MD_Carat <> '0'
       union all Select  isnull(I2.Prefix2,'') + '' + CAST(I2.OD_Carat as varchar(10)) + '(CT) ' +isnull(I2.OD_Specs,'') + ' ' + CAST(I2.OD_Stones_Qty as varchar(10)) + '(st)' From Inventory I2 Where i2.ID = I.ID and I2.OD_Carat is not null and I2.OD_Carat <>'0'
  union all Select  isnull(I3.Prefix3,'') + '' + CAST(I3.CS_Carat as varchar(10)) + '(CT) ' +isnull(I3.CS_Specs,'') + ' ' + CAST(I3.CS_Stones_Qty as varchar(10)) + '(st)' From Inventory I3 Where I3.ID = I.ID  and I3.CS_Carat is not null and I3.CS_Carat <>'0'
  union all Select  'Size:' + I4.G_Size From Inventory I4 Where I4.ID = I.ID  and I4.G_Size <>'') temp
                FOR XML PATH ('')), 1, 1, ''
               ) )
               as [Specs] ,T_Equivalent_Platinum  as [Equivalent Platinum],Collection,T_Total_Selling_WS,G_Tagged_Weight_Gold
,Remarks ,MD_Carat 
        From Inventory I Where delete_flag='0'  and Show_Catalog='1'  and Inventory_Type = 'Production' and ID <= @Migrated_ID "
                    ' This half needs its own complete set of filters. A condition missing here
                    ' would let older Production rows through even when the newer half excludes
                    ' them.
                    If CB_Warehouse.Text <> "" Then
                        sql = sql & " And warehouse=@Warehouse "
                    End If

                    ' Same price rewrite and test as in the first migrated half, so both halves
                    ' are judged on stored T_Total_Selling.
                    If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then
                        Try
                            T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                            T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
                        Catch
                        End Try

                        If CB_Labor_Selling.Checked = True Then
                            sql = sql & " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN @Price_Min and @Price_Max "
                        Else
                            sql = sql & " AND T_Total_Selling   BETWEEN @Price_Min and @Price_Max "
                        End If
                    End If

                    If CB_Stock_Type.Text <> "" Then
                        ' Stock type is an exact match on the first metal, as in the other
                        ' branches.
                        sql = sql & " And G_Stock_Type=@Stock_Type "
                    End If
                    If CB_Origin.Text <> "" Then
                        sql = sql & " And Origin=@Origin "
                    End If
                    If T_WEIGHT_MAX.Text <> "" And T_WEIGHT_MIN.Text <> "" Then
                        sql = sql & " AND   ( COALESCE(G_Weight_Gold, 0) + COALESCE(G_Weight_Gold2, 0)  )   BETWEEN @Weight_Min and @Weight_Max "
                    End If
                    If CB_PRICE_RANGE.Text <> "" Then
                        ' The fixed price range again compares the stored total.
                        sql = sql & " And T_Total_Selling BETWEEN @Range_From and @Range_To "
                    End If
                    If RB_Inventory_Type_All.Checked = False Then
                        If RB_Inventory_Type_Diamond.Checked = True Then
                            ' Under the Diamond option these older Production rows stay, and under
                            ' the Gold option they go, the same as the newer half.
                            sql = sql & " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
                        ElseIf RB_Inventory_Type_Gold.Checked = True Then
                            sql = sql & " and Inventory_Type in ('Purchase Order')"
                        End If
                    End If

                    If RB_Curr_Sec.Checked = True Then
                        sql = sql & " and Secondary_Currency_Flag='1' "
                    ElseIf RB_Curr_Prim.Checked = True Then
                        ' Primary-currency rows are those whose flag is '0'. A flag with any other
                        ' value passes only when neither option is checked.
                        sql = sql & " and Secondary_Currency_Flag='0' "
                    End If
                    If CB_Collection.Text <> "" Then
                        sql = sql & " And Collection=@Collection "
                    End If
                    If CB_COLOR.Text <> "" Then
                        sql = sql & " And G_Color=@Color "
                    End If
                    If T_S_REF_NUMBER.Text <> "" Then
                        sql = sql & " And Barcode=@Barcode "
                    End If
                    If T_Description.Text <> "" Then
                        ' The description search runs here as a substring match with the same
                        ' parameter.
                        sql = sql & " And description like '%' + @Description + '%'"
                    End If

                    If CB_Other1.Text <> "" Then
                        sql = sql & " And Other1 =@Other1 "
                    End If
                    If CB_Other2.Text <> "" Then
                        sql = sql & " And Other2 =@Other2 "
                    End If
                    If CB_Other3.Text <> "" Then
                        ' The same substring rule as in the other branches, so Other3 and Other4
                        ' treat a typed % or _ as a wildcard.
                        sql = sql & "  And Other3 like '%' + @Other3 + '%' "
                    End If
                    If T_Other4.Text <> "" Then
                        sql = sql & "  And Other4 like '%' + @Other4 + '%' "
                    End If
                    If CT_ID <> "" Then
                        sql = sql & " and CT_ID=@CT_ID "
                    End If

                    If S_ID <> "" Then
                        sql = sql & " and S_ID =@S_ID "
                    End If

                    If CB_ALL_DATES.Checked = False Then
                        ' The same literal date text as the other branches, so a picker format SQL
                        ' Server cannot read fails the whole batch, not just this half.
                        sql = sql & " and entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
                    End If
                    If RB_QTY_Greater_Zero.Checked = True Then
                        sql = sql & " and qty > 0 "
                    ElseIf RB_QTY_Less_1.Checked = True Then
                        ' The quantity rules are the same as for the other branches.
                        sql = sql & " and qty <= @Qty_Max "
                    End If
                    If CB_Load_Filetered_Barcodes.Checked = True Then
                        ' The filtered barcode list applies to older Production rows as well.
                        sql = sql & "" & MyBarcodeFilter
                    End If

                    If DG_Match_Result.Rows.Count > 1 Then
                        ' The match-grid barcodes narrow this half too, so a load with both grids
                        ' filled keeps only rows that pass both IN lists.
                        sql = sql & "" & MyBarcodeFilter_Match
                    End If

                Else

                    ' Without migration, all Production rows take specs from Production_Details
                    ' through their Production_Order. Only rows with a non-null carat are listed.
                    sql = sql & "Union All "
                    ' Without migration, one branch covers every Production row with no split on
                    ' ID, so @Migrated_ID is neither referenced nor added. Its Specs are built the
                    ' same way as in the migrated newer half.
                    sql = sql & " select   Image_DB, "
                    ' Cons_Qty is computed the same way in every branch: the summed quantity of
                    ' this item's pending details on open consignments, or 0.
                    sql = sql & "Entry_Date,Barcode, External_Ref_Number,Category,Description,Inventory_Type,G_Item_Type,Qty," & vbCrLf &
                       " ISNULL((select sum(dd.qty) from Consignment_Details dd, Consignment_Main dm where dm.O_date=dd.Entry_Date and dd.O_ID=dm.O_ID and dd.Delete_Flag=0 and dm.Delete_Flag=0" & vbCrLf &
                       " and dd.Stock_ID=I.id and dd.Status='Pending' and dm.O_Status='1'),0)as [Cons_Qty]," & vbCrLf &
                       "G_Stock_Type,G_Weight_Gold,G_Loss,G_Stock_Type2,G_Weight_Gold2,G_Loss2,MD_Carat, OD_Carat, CS_Carat,Gold_Ounce,Silver_Ounce,Fixed_Selling_Price" &
                     ",T_Equivalent_Gold_18K  as [Equivalent 18K],T_Equivalent_Silver_952  as [Equivalent Silver],T_Total_Labor  as [Total Labor],T_Total_Diamonds_Stones  as [Total Diamonds/Stones],T_Total_Cost   as [Total Cost],T_Profit_Percentage,T_Total_Selling   as [Total_Selling], " & vbCrLf &
                     "(Select Specs = STUFF(
                 (SELECT char(10)  + (CAST(Carat as varchar(10))+ '(ct) ' + 
					Color + ' ' + Cut + ' ' + Clarity + ' ' + Stone_Type + ' ' + CAST(Stone_Size as varchar(10)) + ' ' + CAST(Stones_Qty as varchar(10)) + '(st)' )
					FROM Production_Details
                  where PO_ID in (Select Po.Ref_Number from Production_Order PO,
				 Inventory II where II.ID=I.ID and II.Delete_Flag='0' and PO.ID=II.PO_ID ) 
				 and carat is not null
                  FOR XML PATH ('')), 1, 1, ''
               ) ) ,T_Equivalent_Platinum  as [Equivalent Platinum],Collection,T_Total_Selling_WS,G_Tagged_Weight_Gold
,Remarks ,MD_Carat 
              From Inventory I Where delete_flag='0' and Show_Catalog='1'   and Inventory_Type = 'Production'  "

                    ' The same filters follow for this single Production branch. With migration
                    ' off, this is the only place they apply to Production rows.
                    If CB_Warehouse.Text <> "" Then
                        sql = sql & " And warehouse=@Warehouse "
                    End If

                    If RB_Inventory_Type_All.Checked = False Then
                        If RB_Inventory_Type_Diamond.Checked = True Then
                            ' As in the migrated branches, Production rows pass the Diamond option
                            ' and are removed by the Gold option.
                            sql = sql & " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
                        ElseIf RB_Inventory_Type_Gold.Checked = True Then
                            sql = sql & " and Inventory_Type in ('Purchase Order')"
                        End If
                    End If

                    If CB_Stock_Type.Text <> "" Then
                        sql = sql & " And G_Stock_Type=@Stock_Type "
                    End If
                    If CB_Origin.Text <> "" Then
                        sql = sql & " And Origin=@Origin "
                    End If
                    ' The boxes are converted again before the stored-total comparison below.
                    If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then
                        Try
                            T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                            T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
                        Catch
                        End Try

                        If CB_Labor_Selling.Checked = True Then
                            sql = sql & " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN @Price_Min and @Price_Max "
                        Else
                            sql = sql & " AND T_Total_Selling   BETWEEN @Price_Min and @Price_Max "
                        End If
                    End If
                    If T_WEIGHT_MAX.Text <> "" And T_WEIGHT_MIN.Text <> "" Then
                        ' Weight is filtered on the same null-safe sum of both metals as
                        ' elsewhere.
                        sql = sql & " AND   ( COALESCE(G_Weight_Gold, 0) + COALESCE(G_Weight_Gold2, 0)  )   BETWEEN @Weight_Min and @Weight_Max "
                    End If
                    If CB_PRICE_RANGE.Text <> "" Then
                        sql = sql & " And T_Total_Selling BETWEEN @Range_From and @Range_To "
                    End If

                    If T_Description.Text <> "" Then
                        ' Description is matched as a substring here too.
                        sql = sql & " And description like '%' + @Description + '%'"
                    End If

                    If CB_Other1.Text <> "" Then
                        sql = sql & " And Other1 =@Other1 "
                    End If
                    If CB_Other2.Text <> "" Then
                        sql = sql & " And Other2 =@Other2 "
                    End If
                    If CB_Other3.Text <> "" Then
                        sql = sql & "  And Other3 like '%' + @Other3 + '%' "
                    End If
                    If T_Other4.Text <> "" Then
                        sql = sql & "  And Other4 like '%' + @Other4 + '%' "
                    End If
                    If CB_COLOR.Text <> "" Then
                        ' Color must match the combo text exactly.
                        sql = sql & " And G_Color=@Color "
                    End If

                    If CB_Collection.Text <> "" Then
                        sql = sql & " And Collection=@Collection "
                    End If
                    If T_S_REF_NUMBER.Text <> "" Then
                        sql = sql & " And Barcode=@Barcode "
                    End If
                    If RB_Curr_Sec.Checked = True Then
                        sql = sql & " and Secondary_Currency_Flag='1' "
                    ElseIf RB_Curr_Prim.Checked = True Then
                        sql = sql & " and Secondary_Currency_Flag='0' "
                    End If

                    If CB_ALL_DATES.Checked = False Then
                        ' Literal dates again; @ parameters are not used for them in any branch.
                        sql = sql & " and entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
                    End If
                    If RB_QTY_Greater_Zero.Checked = True Then
                        sql = sql & " and qty > 0 "
                    ElseIf RB_QTY_Less_1.Checked = True Then
                        ' qty is compared with the T_NUM text. The server converts that text when
                        ' it compares it with the qty column.
                        sql = sql & " and qty <= @Qty_Max "
                    End If
                    If CT_ID <> "" Then
                        sql = sql & " and CT_ID=@CT_ID "
                    End If
                    If CB_Load_Filetered_Barcodes.Checked = True Then
                        sql = sql & "" & MyBarcodeFilter
                    End If

                    If DG_Match_Result.Rows.Count > 1 Then
                        ' Match-grid barcodes applied to the single Production branch.
                        sql = sql & "" & MyBarcodeFilter_Match
                    End If
                    If S_ID <> "" Then
                        sql = sql & " and S_ID =@S_ID "
                    End If
                End If


                ' Purchase Order pieces. Metal values are computed here from live rates instead of
                ' the stored T_ columns. The three '' columns fill the Carat Part1-3 slots so the
                ' column count matches the first branch.
                sql = sql & "Union All "
                ' These rows have G_Item_Type 'Piece'. Bulk Purchase Order rows come from the next
                ' branch, and Purchase Order rows with any other item type appear in neither.
                sql = sql & " select   Image_DB, "
                ' After Fixed_Selling_Price the slots follow first-branch order: 18K equivalent,
                ' silver weight, labor cost, '0', total cost, G_Margin_Profit in the
                ' T_Profit_Percentage slot, selling price in the TotalSelling slot, '' in Specs,
                ' then platinum weight. Example for the 18K equivalent: 10.0 g of '14K' gives 10.0
                ' × 585 / 750 = 7.8, '18k' passes the weight through, and a type not listed gives
                ' 0.
                sql = sql & " Entry_Date,Barcode, External_Ref_Number,Category,Description,Inventory_Type,G_Item_Type,Qty," & vbCrLf &
                 " ISNULL((select sum(dd.qty) from Consignment_Details dd, Consignment_Main dm where dm.O_date=dd.Entry_Date and dd.O_ID=dm.O_ID and dd.Delete_Flag=0 and dm.Delete_Flag=0" & vbCrLf &
                 " and dd.Stock_ID=I.id and dd.Status='Pending' and dm.O_Status='1'),0)as [Cons_Qty]," & vbCrLf &
                 "G_Stock_Type,G_Weight_Gold,G_Loss,G_Stock_Type2,G_Weight_Gold2,G_Loss2,'','','',Gold_Ounce,Silver_Ounce,Fixed_Selling_Price, 
        (case G_Stock_Type when  '18k' then G_Weight_Gold  when '9K' then G_Weight_Gold *375/750 when '14K' then G_Weight_Gold *585/750  when '21K' then G_Weight_Gold *875/750 when '22K' then G_Weight_Gold *916/750 when '24K' then G_Weight_Gold *999.99/750 Else 0 END ), 
(case G_Stock_Type when  'Silver' then G_Weight_Gold  Else 0 End), 
          case Secondary_Currency_Flag  when  '1' Then "

                ' For rows priced in the secondary currency, labor cost is per-gram cost × weight
                ' + fixed cost, multiplied or divided by LBP_RATE_Buy according to
                ' Currency_Control. Example: 2 per gram, 10 g, fixed 5, rate 3, "Multiply" gives 2
                ' × 3 × 10 + 5 × 3 = 75.
                If Frm_Main.Currency_Control = "Multiply" Then
                    ' The rates are written into the SQL text, not passed as parameters. Each must
                    ' render as a numeric literal SQL Server accepts, for example 1500.5 and not
                    ' 1500,5.
                    sql = sql & "(G_Labor_Cost_Price*" & Frm_Main.LBP_RATE_Buy & "*G_Weight_Gold  + G_Labor_Cost_Fixed*" & Frm_Main.LBP_RATE_Buy & " ) "
                Else
                    ' In Divide mode, LBP_RATE_Buy divides both the per-gram cost and the fixed
                    ' cost before the two are added.
                    sql = sql & "(G_Labor_Cost_Price/" & Frm_Main.LBP_RATE_Buy & "*G_Weight_Gold  + G_Labor_Cost_Fixed/" & Frm_Main.LBP_RATE_Buy & " ) "
                End If
                ' Rows whose flag is not '1' use per-gram cost × weight + fixed cost with no rate.
                ' Example: 2, 10 g and 5 give 25.
                sql = sql & " Else
            (G_Labor_Cost_Price*G_Weight_Gold  + G_Labor_Cost_Fixed )
            End"

                ' The total-cost CASE that follows repeats the labor expression from the column
                ' above, so any change to labor must be made in both places.
                sql = sql & ",'0', 
        case Secondary_Currency_Flag  when  '1' Then "

                ' Example for the metal part of total cost: an 18K equivalent of 7.8 at
                ' Gold_Buying_18K_Real 10 adds 78, and 4 g of 'Silver' at Silver_925_Buying 2 adds
                ' 8. A row has one G_Stock_Type, so at most one of these parts is non-zero, and
                ' 'Platinum' adds neither.
                If Frm_Main.Currency_Control = "Multiply" Then
                    ' Total cost is labor + 18K equivalent × Gold_Buying_18K_Real + silver weight
                    ' × Silver_925_Buying. The '0' before this expression fills the Total
                    ' Diamonds/Stones slot.
                    sql = sql & "(G_Labor_Cost_Price*" & Frm_Main.LBP_RATE_Buy & "*G_Weight_Gold  + G_Labor_Cost_Fixed*" & Frm_Main.LBP_RATE_Buy & " )+ (case G_Stock_Type when  '18k' then G_Weight_Gold  when '9K' then G_Weight_Gold *375/750 when '14K' then G_Weight_Gold *585/750  when '21K' then G_Weight_Gold *875/750 when '22K' then G_Weight_Gold *916/750 when '24K' then G_Weight_Gold *999.99/750 Else 0 END)*" & " (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold  Else 0 End) * (" & Frm_Main.Silver_925_Buying & ")  "
                Else
                    ' In Divide mode the labor part is divided by LBP_RATE_Buy, while the gold and
                    ' silver parts are priced the same as in Multiply mode.
                    sql = sql & "(G_Labor_Cost_Price/" & Frm_Main.LBP_RATE_Buy & "*G_Weight_Gold  + G_Labor_Cost_Fixed/" & Frm_Main.LBP_RATE_Buy & " )+ (case G_Stock_Type when  '18k' then G_Weight_Gold  when '9K' then G_Weight_Gold *375/750 when '14K' then G_Weight_Gold *585/750  when '21K' then G_Weight_Gold *875/750 when '22K' then G_Weight_Gold *916/750 when '24K' then G_Weight_Gold *999.99/750 Else 0 END)*" & " (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold  Else 0 End) * (" & Frm_Main.Silver_925_Buying & ")  "
                End If

                sql = sql & "
        Else
   (G_Labor_Cost_Price*" & Frm_Main.LBP_RATE_Buy & "*G_Weight_Gold  + G_Labor_Cost_Fixed*" & Frm_Main.LBP_RATE_Buy & " )+ (case G_Stock_Type when  '18k' then G_Weight_Gold  when '9K' then G_Weight_Gold *375/750 when '14K' then G_Weight_Gold *585/750  when '21K' then G_Weight_Gold *875/750 when '22K' then G_Weight_Gold *916/750 when '24K' then G_Weight_Gold *999.99/750 Else 0 END)*" & " (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold  Else 0 End) * (" & Frm_Main.Silver_925_Buying & ")  
        End "

                ' G_Margin_Profit fills the T_Profit_Percentage slot. The selling CASE that
                ' follows applies that same margin to its base.
                sql = sql & ",G_Margin_Profit, 
     case Secondary_Currency_Flag  when  '1' Then
      "

                If Frm_Main.Currency_Control = "Multiply" Then
                    ' Selling price is base + base × 0.01 × G_Margin_Profit. The base is labor
                    ' selling + 18K equivalent × Gold_Selling_18K + silver weight ×
                    ' Silver_925_Selling. Example: base 1000 and margin 20 give 1000 + 200 = 1200.
                    sql = sql & " ((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold  + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & " )+ (case G_Stock_Type when  '18k' then G_Weight_Gold  when '9K' then G_Weight_Gold *375/750 when '14K' then G_Weight_Gold *585/750  when '21K' then G_Weight_Gold *875/750 when '22K' then G_Weight_Gold *916/750 when '24K' then G_Weight_Gold *999.99/750 Else 0 END)*" & " (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold  Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold  + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & " )+ (case G_Stock_Type when  '18k' then G_Weight_Gold  when '9K' then G_Weight_Gold *375/750 when '14K' then G_Weight_Gold *585/750  when '21K' then G_Weight_Gold *875/750 when '22K' then G_Weight_Gold *916/750 when '24K' then G_Weight_Gold *999.99/750 Else 0 END)*" & " (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold  Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
                Else
                    ' In Divide mode, LBP_RATE_SELL divides the per-gram and fixed labor selling
                    ' charges. The metal parts and the margin step match the Multiply form.
                    sql = sql & " ((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold  + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & " )+ (case G_Stock_Type when  '18k' then G_Weight_Gold  when '9K' then G_Weight_Gold *375/750 when '14K' then G_Weight_Gold *585/750  when '21K' then G_Weight_Gold *875/750 when '22K' then G_Weight_Gold *916/750 when '24K' then G_Weight_Gold *999.99/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold  Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold  + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & " )+ (case G_Stock_Type when  '18k' then G_Weight_Gold  when '9K' then G_Weight_Gold *375/750 when '14K' then G_Weight_Gold *585/750  when '21K' then G_Weight_Gold *875/750 when '22K' then G_Weight_Gold *916/750 when '24K' then G_Weight_Gold *999.99/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold  Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
                End If

                ' Primary-currency selling price: labor selling with no rate, plus metal at
                ' Gold_Selling_18K and Silver_925_Selling, plus that base × 0.01 ×
                ' G_Margin_Profit. Example: labor 25, an 18K equivalent of 7.8 at 100 and margin
                ' 10 give base 805 and selling 805 + 80.5 = 885.5. The price filter below copies
                ' this Else expression.
                sql = sql & "    Else
  ((G_Labor_Selling_Price*G_Weight_Gold  + G_Labor_Selling_Fixed )+ (case G_Stock_Type when  '18k' then G_Weight_Gold  when '9K' then G_Weight_Gold *375/750 when '14K' then G_Weight_Gold *585/750  when '21K' then G_Weight_Gold *875/750 when '22K' then G_Weight_Gold *916/750 when '24K' then G_Weight_Gold *999.99/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold  Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*G_Weight_Gold  + G_Labor_Selling_Fixed )+ (case G_Stock_Type when  '18k' then G_Weight_Gold  when '9K' then G_Weight_Gold *375/750 when '14K' then G_Weight_Gold *585/750  when '21K' then G_Weight_Gold *875/750 when '22K' then G_Weight_Gold *916/750 when '24K' then G_Weight_Gold *999.99/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold  Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit)

        End
,'' ,(case G_Stock_Type when  'Platinum' then G_Weight_Gold  Else 0 End) ,Collection,T_Total_Selling_WS,G_Tagged_Weight_Gold 
,Remarks ,MD_Carat 
      From Inventory I Where delete_flag='0' and Show_Catalog='1'  and Inventory_Type in ('Purchase Order') and G_Item_Type = 'Piece' "

                ' Purchase Order pieces are filtered on their computed selling price (the
                ' primary-currency formula), not on T_Total_Selling. If the selling expression in
                ' the select list changes, this copy must change with it.
                If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then
                    Try
                        T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                        T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
                    Catch
                    End Try

                    ' Labor-selling mode compares the raw per-gram price with no currency rate,
                    ' even for rows whose shown price was converted.
                    If CB_Labor_Selling.Checked = True Then
                        sql = sql & " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN @Price_Min and @Price_Max "
                    Else
                        ' Example: a range of 800 to 900 keeps a piece whose primary formula gives
                        ' 885.5. For a secondary-currency row, the value compared here can differ
                        ' from the TotalSelling shown.
                        sql = sql & " AND " &
        " ((G_Labor_Selling_Price*G_Weight_Gold  + G_Labor_Selling_Fixed )+ (case G_Stock_Type when  '18k' then G_Weight_Gold  when '9K' then G_Weight_Gold *375/750 when '14K' then G_Weight_Gold *585/750  when '21K' then G_Weight_Gold *875/750 when '22K' then G_Weight_Gold *916/750 when '24K' then G_Weight_Gold *999.99/750 Else 0 END)*" & " (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold  Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*G_Weight_Gold  + G_Labor_Selling_Fixed )+ (case G_Stock_Type when  '18k' then G_Weight_Gold  when '9K' then G_Weight_Gold *375/750 when '14K' then G_Weight_Gold *585/750  when '21K' then G_Weight_Gold *875/750 when '22K' then G_Weight_Gold *916/750 when '24K' then G_Weight_Gold *999.99/750 Else 0 END)*" & " (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold  Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) " &
        " BETWEEN @Price_Min and @Price_Max "
                    End If
                End If

                If CB_Load_Filetered_Barcodes.Checked = True Then
                    ' Barcode lists apply to pieces exactly as to the other branches.
                    sql = sql & "" & MyBarcodeFilter
                End If

                If DG_Match_Result.Rows.Count > 1 Then
                    sql = sql & "" & MyBarcodeFilter_Match
                End If

                If CB_PRICE_RANGE.Text <> "" Then
                    ' The fixed price range still compares the stored T_Total_Selling, not the
                    ' computed price shown, so the two price filters can judge one piece
                    ' differently.
                    sql = sql & " And T_Total_Selling BETWEEN @Range_From and @Range_To "
                End If
                If CB_COLOR.Text <> "" Then
                    sql = sql & " And G_Color=@Color "
                End If
                If CB_Stock_Type.Text <> "" Then
                    sql = sql & " And G_Stock_Type=@Stock_Type "
                End If
                If CB_Origin.Text <> "" Then
                    ' Origin and the other exact-match filters apply to pieces unchanged.
                    sql = sql & " And Origin=@Origin "
                End If
                If CB_Warehouse.Text <> "" Then
                    sql = sql & " And warehouse=@Warehouse "
                End If

                If T_WEIGHT_MAX.Text <> "" And T_WEIGHT_MIN.Text <> "" Then
                    sql = sql & " AND   ( COALESCE(G_Weight_Gold, 0) + COALESCE(G_Weight_Gold2, 0)  )   BETWEEN @Weight_Min and @Weight_Max "
                End If

                If RB_Inventory_Type_All.Checked = False Then
                    If RB_Inventory_Type_Diamond.Checked = True Then
                        ' For pieces the Diamond option empties the branch and the Gold option
                        ' keeps it, the reverse of the Diamond PO and Production branches.
                        sql = sql & " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
                    ElseIf RB_Inventory_Type_Gold.Checked = True Then
                        sql = sql & " and Inventory_Type in ('Purchase Order')"
                    End If
                End If

                If T_Description.Text <> "" Then
                    sql = sql & " And description like '%' + @Description + '%'"
                End If

                If CB_Other1.Text <> "" Then
                    sql = sql & " And Other1 =@Other1 "
                End If
                If CB_Other2.Text <> "" Then
                    sql = sql & " And Other2 =@Other2 "
                End If
                If CB_Other3.Text <> "" Then
                    ' The Other3 and Other4 substring filters apply here too.
                    sql = sql & "  And Other3 like '%' + @Other3 + '%' "
                End If
                If T_Other4.Text <> "" Then
                    sql = sql & "  And Other4 like '%' + @Other4 + '%' "
                End If
                If CB_ALL_DATES.Checked = False Then
                    sql = sql & " and entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
                End If
                If RB_Curr_Sec.Checked = True Then
                    sql = sql & " and Secondary_Currency_Flag='1' "
                ElseIf RB_Curr_Prim.Checked = True Then
                    ' Selecting primary currency here also decides which CASE arm produced each
                    ' remaining row's cost and selling values.
                    sql = sql & " and Secondary_Currency_Flag='0' "
                End If
                If CB_Collection.Text <> "" Then
                    sql = sql & " And Collection=@Collection "
                End If
                If T_S_REF_NUMBER.Text <> "" Then
                    sql = sql & " And Barcode=@Barcode "
                End If
                If RB_QTY_Greater_Zero.Checked = True Then
                    sql = sql & " and qty > 0 "
                ElseIf RB_QTY_Less_1.Checked = True Then
                    ' The quantity filter uses the same @Qty_Max as every branch.
                    sql = sql & " and qty <= @Qty_Max "
                End If

                If CT_ID <> "" Then
                    sql = sql & " and CT_ID=@CT_ID "
                End If
                If S_ID <> "" Then
                    sql = sql & " and S_ID =@S_ID "
                End If

                ' Bulk Purchase Order stock. Unlike pieces, labor is never converted by a currency
                ' rate here. Cost and selling use the primary-currency formulas for every row.
                sql = sql & "Union All "
                ' Bulk rows follow the pieces branch slot for slot: 18K equivalent, silver weight,
                ' labor cost, '0', total cost, G_Margin_Profit and selling price, then an empty
                ' Specs.
                sql = sql & " select   Image_DB, "
                ' Example of bulk cost: 2 per gram, 10 g and fixed 5 give labor 25. With an 18K
                ' equivalent of 7.8 and Gold_Buying_18K_Real 10, total cost is 25 + 78 = 103.
                sql = sql & " Entry_Date,Barcode, External_Ref_Number,Category,Description,Inventory_Type,G_Item_Type,Qty," & vbCrLf &
                " ISNULL((select sum(dd.qty) from Consignment_Details dd, Consignment_Main dm where dm.O_date=dd.Entry_Date and dd.O_ID=dm.O_ID and dd.Delete_Flag=0 and dm.Delete_Flag=0" & vbCrLf &
                " and dd.Stock_ID=I.id and dd.Status='Pending' and dm.O_Status='1'),0)as [Cons_Qty]," & vbCrLf &
                "G_Stock_Type,G_Weight_Gold,G_Loss,G_Stock_Type2,G_Weight_Gold2,G_Loss2,'','','',Gold_Ounce,Silver_Ounce,Fixed_Selling_Price, " &
                "(case G_Stock_Type when  '18k' then G_Weight_Gold" & _
                " when '9K' then G_Weight_Gold *375/750" & _
                " when '14K' then G_Weight_Gold*585/750 " & _
                " when '21K' then G_Weight_Gold*875/750" & _
                " when '22K' then G_Weight_Gold*916/750" & _
                " when '24K' then G_Weight_Gold*999.99/750 Else 0 END ), " & _
                "(case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End), " & _
                "(G_Labor_Cost_Price*G_Weight_Gold + G_Labor_Cost_Fixed)," &
                   "'0', " & _
                "(G_Labor_Cost_Price*G_Weight_Gold + G_Labor_Cost_Fixed)+ " & _
            "(case G_Stock_Type" & _
                " when  '18k' then G_Weight_Gold" & _
                " when '9K' then G_Weight_Gold *375/750" & _
                " when '14K' then G_Weight_Gold*585/750 " & _
                " when '21K' then G_Weight_Gold*875/750" & _
                " when '22K' then G_Weight_Gold*916/750" & _
                " when '24K' then G_Weight_Gold*999.99/750" & _
                " Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + " & _
                "(case G_Stock_Type" & _
                " when  'Silver' then G_Weight_Gold Else 0" & _
                " End) * (" & Frm_Main.Silver_925_Buying & ") , G_Margin_Profit, " & _
                " ((G_Labor_Selling_Price*G_Weight_Gold + G_Labor_Selling_Fixed)+ " & _
                "(case G_Stock_Type" & _
                " when  '18k' then G_Weight_Gold" & _
                " when '9K' then G_Weight_Gold *375/750" & _
                " when '14K' then G_Weight_Gold*585/750 " & _
                " when '21K' then G_Weight_Gold*875/750" & _
                " when '22K' then G_Weight_Gold*916/750" & _
                " when '24K' then G_Weight_Gold*999.99/750" & _
                " Else 0 END)* " & _
                "(" & Frm_Main.Gold_Selling_18K & ") + " & _
                "(case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * " & _
                "(" & Frm_Main.Silver_925_Selling & ") ) " & _
                " + (((G_Labor_Selling_Price*G_Weight_Gold + G_Labor_Selling_Fixed)+ " & _
                "(case G_Stock_Type" & _
                " when  '18k' then G_Weight_Gold" & _
                " when '9K' then G_Weight_Gold *375/750" & _
                " when '14K' then G_Weight_Gold*585/750 " & _
                " when '21K' then G_Weight_Gold*875/750" & _
                " when '22K' then G_Weight_Gold*916/750" & _
                " when '24K' then G_Weight_Gold*999.99/750" & _
                " Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + " & _
                "(case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) " & _
                ",'' ,(case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End),Collection,T_Total_Selling_WS,G_Tagged_Weight_Gold" & vbCrLf &
                "" & _
                ",Remarks ,MD_Carat " & vbCrLf &
                "        From Inventory I Where delete_flag='0' and Show_Catalog='1' " & _
                " and Inventory_Type in ('Purchase Order') and G_Item_Type = 'Bulk' " & vbCrLf
                ' The bulk filters start here, after a FROM line that ends with a line break. Each
                ' fragment's leading space keeps SQL keywords apart.
                If CB_Warehouse.Text <> "" Then
                    sql = sql & " And warehouse=@Warehouse "
                End If
                If CB_Collection.Text <> "" Then
                    sql = sql & " And Collection=@Collection "
                End If

                If T_Description.Text <> "" Then
                    ' Description substring match for bulk rows.
                    sql = sql & " And description like '%' + @Description + '%'"
                End If
                If CB_Other1.Text <> "" Then
                    sql = sql & " And Other1 =@Other1 "
                End If
                If CB_Other2.Text <> "" Then
                    sql = sql & " And Other2 =@Other2 "
                End If
                If CB_Other3.Text <> "" Then
                    sql = sql & "  And Other3 like '%' + @Other3 + '%' "
                End If
                If T_Other4.Text <> "" Then
                    sql = sql & "  And Other4 like '%' + @Other4 + '%' "
                End If
                If RB_Curr_Sec.Checked = True Then
                    sql = sql & " and Secondary_Currency_Flag='1' "
                ElseIf RB_Curr_Prim.Checked = True Then
                    sql = sql & " and Secondary_Currency_Flag='0' "
                End If

                If CB_Stock_Type.Text <> "" Then
                    sql = sql & " And G_Stock_Type=@Stock_Type "
                End If
                If CB_Origin.Text <> "" Then
                    sql = sql & " And Origin=@Origin "
                End If
                If CB_Load_Filetered_Barcodes.Checked = True Then
                    ' Filtered barcode list for bulk rows, as built before the first branch.
                    sql = sql & "" & MyBarcodeFilter
                End If
                If DG_Match_Result.Rows.Count > 1 Then
                    sql = sql & "" & MyBarcodeFilter_Match
                End If
                If T_WEIGHT_MAX.Text <> "" And T_WEIGHT_MIN.Text <> "" Then
                    ' Bulk weight is also judged on the null-safe sum of both metal weights.
                    sql = sql & " AND   ( COALESCE(G_Weight_Gold, 0) + COALESCE(G_Weight_Gold2, 0)  )   BETWEEN @Weight_Min and @Weight_Max "
                End If

                If RB_Inventory_Type_All.Checked = False Then
                    If RB_Inventory_Type_Diamond.Checked = True Then
                        ' As for pieces, the Diamond option removes every bulk row.
                        sql = sql & " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
                    ElseIf RB_Inventory_Type_Gold.Checked = True Then
                        sql = sql & " and Inventory_Type in ('Purchase Order')"
                    End If
                End If

                If CB_PRICE_RANGE.Text <> "" Then
                    ' Like the pieces branch, the fixed range compares stored T_Total_Selling.
                    sql = sql & " And T_Total_Selling BETWEEN @Range_From and @Range_To "
                End If

                If CB_COLOR.Text <> "" Then
                    ' Color is an exact match for bulk rows too.
                    sql = sql & " And G_Color=@Color "
                End If
                ' Bulk rows are price-filtered on the same computed selling formula as their
                ' select list, so both copies must be kept identical.
                If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then
                    Try
                        T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                        T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
                    Catch
                    End Try

                    If CB_Labor_Selling.Checked = True Then
                        sql = sql & " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN @Price_Min and @Price_Max "
                    Else
                        ' This matches the bulk select-list selling formula. Bulk selling has no
                        ' currency CASE, so the filtered value equals the shown one.
                        sql = sql & " AND " &
        " ((G_Labor_Selling_Price*G_Weight_Gold + G_Labor_Selling_Fixed)+ " & _
                "(case G_Stock_Type" & _
                " when  '18k' then G_Weight_Gold" & _
                " when '9K' then G_Weight_Gold *375/750" & _
                " when '14K' then G_Weight_Gold*585/750 " & _
                " when '21K' then G_Weight_Gold*875/750" & _
                " when '22K' then G_Weight_Gold*916/750" & _
                " when '24K' then G_Weight_Gold*999.99/750" & _
                " Else 0 END)* " & _
                "(" & Frm_Main.Gold_Selling_18K & ") + " & _
                "(case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * " & _
                "(" & Frm_Main.Silver_925_Selling & ") ) " & _
                " + (((G_Labor_Selling_Price*G_Weight_Gold + G_Labor_Selling_Fixed)+ " & _
                "(case G_Stock_Type" & _
                " when  '18k' then G_Weight_Gold" & _
                " when '9K' then G_Weight_Gold *375/750" & _
                " when '14K' then G_Weight_Gold*585/750 " & _
                " when '21K' then G_Weight_Gold*875/750" & _
                " when '22K' then G_Weight_Gold*916/750" & _
                " when '24K' then G_Weight_Gold*999.99/750" & _
                " Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + " & _
                "(case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) " &
        " BETWEEN @Price_Min and @Price_Max "
                    End If
                End If
                If S_ID <> "" Then
                    ' The supplier filter uses the same S_ID as the other branches.
                    sql = sql & " and S_ID =@S_ID "
                End If
                If CB_ALL_DATES.Checked = False Then
                    sql = sql & " and entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
                End If
                If RB_QTY_Greater_Zero.Checked = True Then
                    sql = sql & " and qty > 0 "
                ElseIf RB_QTY_Less_1.Checked = True Then
                    ' @Qty_Max applies to bulk rows as well.
                    sql = sql & " and qty <= @Qty_Max "
                End If

                If CT_ID <> "" Then
                    sql = sql & " and CT_ID=@CT_ID "
                End If

                If RB_Curr_Sec.Checked = True Then
                    sql = sql & " and Secondary_Currency_Flag='1' "
                ElseIf RB_Curr_Prim.Checked = True Then
                    sql = sql & " and Secondary_Currency_Flag='0' "
                End If
                If T_S_REF_NUMBER.Text <> "" Then
                    ' The single-barcode search is the last condition of the bulk branch.
                    sql = sql & " And Barcode=@Barcode "
                End If

                ' Closes the derived table, so ORDER BY below sorts the whole union and not just
                ' the last branch.
                sql = sql & " ) as Final "

                ' ORDER BY is added only when the text exactly matches a list item.
                ' FindStringExact ignores case. The item must name a column of the first branch.
                If CB_Order_By.Text <> "" AndAlso CB_Order_By.FindStringExact(CB_Order_By.Text) >= 0 Then
                    ' The combo text is appended to the SQL as is. A column such as Total Cost or
                    ' Total Diamonds/Stones works only if the list item includes its own brackets.
                    sql = sql & " order by " & Me.CB_Order_By.Text
                End If

                ' The whole text built above runs as one batch. Each parameter below is shared by
                ' every branch that references it, so one value filters all branches alike.
                cmd = New SqlCommand(sql, con)
                ' Parameters referenced by the optional filters are always added, even when their
                ' filter was skipped. Range, CT_ID, S_ID and Migrated_ID are added only under the
                ' same conditions that put them into the SQL text. Those conditions must stay in
                ' step, or the query references a parameter that was never supplied.
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                ' Price and weight bounds are sent as text. The server converts them when
                ' comparing with the numeric columns, so the boxes must hold numeric text.
                cmd.Parameters.AddWithValue("@Price_Min", T_PRICE_MIN.Text)
                ' Both price bounds are sent even when the price filter was skipped, because no
                ' condition guards them.
                cmd.Parameters.AddWithValue("@Price_Max", T_PRICE_MAX.Text)
                cmd.Parameters.AddWithValue("@Weight_Min", T_WEIGHT_MIN.Text)
                cmd.Parameters.AddWithValue("@Weight_Max", T_WEIGHT_MAX.Text)
                ' AddWithValue types each of these as a string from the control's current text.
                cmd.Parameters.AddWithValue("@Color", CB_COLOR.Text)
                cmd.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type.Text)
                cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
                cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
                cmd.Parameters.AddWithValue("@Barcode", T_S_REF_NUMBER.Text)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                cmd.Parameters.AddWithValue("@Other1", CB_Other1.Text)
                cmd.Parameters.AddWithValue("@Other2", CB_Other2.Text)
                cmd.Parameters.AddWithValue("@Other3", CB_Other3.Text)
                cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
                ' The start of this method rules out only an empty T_NUM. Text the server cannot
                ' convert for the comparison with qty makes the query fail when it runs.
                cmd.Parameters.AddWithValue("@Qty_Max", T_NUM.Text)
                If CB_PRICE_RANGE.Text <> "" Then
                    ' SelectedItem is read late-bound by field name. The combo must be bound to
                    ' items with From_Value and To_Value, and some item must be selected, not just
                    ' text typed.
                    cmd.Parameters.AddWithValue("@Range_From", CB_PRICE_RANGE.SelectedItem("From_Value").ToString())
                    cmd.Parameters.AddWithValue("@Range_To", CB_PRICE_RANGE.SelectedItem("To_Value").ToString())
                End If
                If CT_ID <> "" Then
                    ' CT_ID and S_ID are sent as strings and compared with the ID columns by the
                    ' server.
                    cmd.Parameters.AddWithValue("@CT_ID", CT_ID)
                End If
                If S_ID <> "" Then
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                End If
                If Migrated_Flag = "True" Then
                    ' Migrated_ID goes in as text, and Nothing becomes "". When SQL Server
                    ' compares '' with an integer ID it converts it to 0. So all Production rows
                    ' with positive IDs fall in the "Id > @Migrated_ID" half, and the "ID <=
                    ' @Migrated_ID" half returns nothing.
                    cmd.Parameters.AddWithValue("@Migrated_ID", If(Migrated_ID, ""))
                End If
                ' The adapter uses cmd as its SelectCommand.
                adp = New SqlDataAdapter(cmd)
                ' The timeout is set on cmd itself, and the adapter's SelectCommand is that same
                ' object, so both execution calls below use 360 seconds.
                cmd.CommandTimeout = 360
                Dim dt As New DataTable
                ' The connection is opened here by hand, so both executions that follow share it.
                con.Open()
                ' ExecuteNonQuery runs the whole union once and discards its rows. The rows shown
                ' come from Fill's second execution.
                adp.SelectCommand.ExecuteNonQuery()
                ' Fill finds the connection already open and leaves it open, so the Close that
                ' follows is what releases it.
                adp.Fill(dt)
                con.Close()
                ' The column lookups below use the names this binding creates, which come from the
                ' first branch's select list and aliases.
                DG.DataSource = dt
                ' Mono's grid makes no column for a byte() field (Windows makes an image column after the designer's Column2): add it empty.
                Cls_Grid_Picture_Column.Add(DG, "Image_DB")
                ' The raw metal and weight columns stay in the query because the union needs a
                ' fixed column layout. They are only hidden from view.
                DG.Columns("G_Loss2").Visible = False
                ' These names must stay in the first branch's select list. A missing one throws
                ' here and ends the grid setup.
                DG.Columns("G_Weight_Gold").Visible = False
                DG.Columns("G_Loss").Visible = False
                DG.Columns("G_Stock_Type2").Visible = False
                DG.Columns("G_Weight_Gold2").Visible = False
                DG.Columns("G_Stock_Type").Visible = False
                DG.Columns("Silver_Ounce").Visible = False
                ' With Gen_Show_Cost_Price "OFF", cost-side columns are hidden, but the values
                ' stay in dt.
                If Frm_Main.Gen_Show_Cost_Price = "OFF" Then
                    ' Only the exact text 'OFF' hides these columns; any other value of
                    ' Gen_Show_Cost_Price leaves them visible.
                    DG.Columns("Total Labor").Visible = False
                    DG.Columns("Total Cost").Visible = False

                    DG.Columns("Total Diamonds/Stones").Visible = False
                    ' Columns(name) throws when the name is absent. The Try keeps that lookup from
                    ' stopping the grid setup.
                    Try
                        DG.Columns("T_Profit_Percentage").Visible = False

                    Catch
                    End Try

                End If
                ' N2 shows two decimals with group separators in the current culture, so 1234.5
                ' appears as 1,234.50 under en-US.
                DG.Columns("Equivalent 18K").DefaultCellStyle.Format = "N2"
                DG.Columns("Total Labor").DefaultCellStyle.Format = "N2"
                DG.Columns("Total Cost").DefaultCellStyle.Format = "N2"
                ' "TotalSelling" is the alias from the first branch. The [Total_Selling] aliases
                ' in later branches never name the column, so renaming here must follow the first
                ' branch.
                DG.Columns("TotalSelling").DefaultCellStyle.Format = "N2"
                ' Specs holds several lines joined by char(10), so the column is made wide enough
                ' to read them.
                DG.Columns("Specs").Width = 500
                ' The cast throws InvalidCastException unless grid column 1 is a
                ' DataGridViewImageColumn.
                CType(DG.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch

            End If
        End If
    End Sub

End Class
