' Runs an image-similarity match for the inventory catalog. The match button first checks that an
' image and a similarity value are present, then saves the picture to a temp file. It builds one
' SQL query whose union of branches collects the barcodes of catalog-visible, image-bearing items
' that pass the form's filters. The barcodes, the image path, a script path and a folder path go
' as command-line arguments to an external Python process, and its standard output is handed to
' DisplayPythonResults before the catalog-load handler runs again. QuoteProcessArgument quotes
' each of those values so that every one arrives as a single argument.
Imports Newtonsoft.Json
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Imports System.Drawing.Imaging
Imports System.Drawing.Printing

Partial Public Class Frm_Reports_Inventory_Catalog
    Inherits Form

    ''' <summary>
    ''' Every branch starts from rows with delete_flag 0, Show_Catalog 1 and a non-null Image_DB,
    ''' then adds the same optional filters, each only when its control is non-empty or its option
    ''' is set. The branches are, in order: Diamond/Gold PO, Production (split in two when
    ''' Migrated_Flag is "True"), Purchase Order pieces and Purchase Order bulk. The class-level
    ''' sql, cmd and adp fields are overwritten on each click, and con is opened and closed here, so
    ''' it must be closed on entry because Open throws on an already open connection.
    ''' </summary>
    Private Sub B_Match_Click(sender As Object, e As EventArgs) Handles B_Match.Click
        ' Unbinds the previous result before validation, so a click that stops at a message below
        ' still leaves the grid empty.
        DG_Match_Result.DataSource = Nothing
        ' Validation stops at the first missing input, so a click shows at most one message and
        ' builds no query.
        If PB_Gallery1.BackgroundImage Is Nothing Then
            MessageBox.Show("Please upload or capture an image first.")
            Return
        End If
        If CB_Similarity.Text = "" Then
            MessageBox.Show("Similarity% is mandatory")
            Return
        End If

        ' Save the image to a temporary file
        uploadedImagePath = Path.Combine(Path.GetTempPath(), "TempImage.jpg")
        ' Save with only a path writes in the image's own format, whatever the extension, and
        ' every click overwrites the same temp file name.
        PB_Gallery1.BackgroundImage.Save(uploadedImagePath)

        ' The outer DISTINCT over the derived table Final collapses a barcode repeated across rows
        ' or branches, so each barcode is sent to the script once.
        sql = " Select Distinct(Final.Barcode)  from  
                ("
        ' First branch: Diamond PO and Gold PO rows. Its fixed predicates are ANDed with the radio
        ' filters below. For example, choosing RB_Inventory_Type_Gold adds Inventory_Type in
        ' ('Purchase Order') here, and this branch then returns no rows, so the radios in effect
        ' pick which branches contribute.
        sql += "Select Barcode      From Inventory I Where delete_flag='0' and Image_DB is not Null
            and  Inventory_Type in ('Diamond PO','Gold PO') and Show_Catalog='1'  "

        If CB_Warehouse.Text <> "" Then
            sql += " And warehouse=@Warehouse"
        End If

        ' The price filter applies only when both bounds are filled; with either bound blank, no
        ' price condition is added in any branch.
        If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then
            Try
                ' CDbl normalises the typed text, for example "0050" becomes "50", and the result
                ' is written back to the textbox that later feeds @PriceMin and @PriceMax. If a
                ' conversion fails, the empty Catch keeps that text as typed.
                T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
            Catch
            End Try
            ' With CB_Labor_Selling checked, the range is tested against the per-unit labor
            ' selling price instead of the total, and only rows whose fixed labor charge is zero
            ' qualify.
            If CB_Labor_Selling.Checked = True Then
                sql += " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN @PriceMin and @PriceMax "
            Else
                sql += " AND T_Total_Selling   BETWEEN @PriceMin and @PriceMax "
            End If
        End If
        If CB_PRICE_RANGE.Text <> "" Then
            ' The bounds are read from the From_Value and To_Value columns of the selected item
            ' and written into the SQL as quoted literals. This range is ANDed with the typed
            ' price bounds when both are set.
            sql += " And T_Total_Selling BETWEEN '" & CB_PRICE_RANGE.SelectedItem("From_Value").ToString & "' and '" & CB_PRICE_RANGE.SelectedItem("To_Value").ToString & "' "
        End If
        If T_WEIGHT_MAX.Text <> "" And T_WEIGHT_MIN.Text <> "" Then
            ' Weight is the sum of both gold weight columns with NULL taken as 0, so 3.5 and NULL
            ' give 3.5. Both weight bounds must be filled.
            sql += " AND   ( COALESCE(G_Weight_Gold, 0) + COALESCE(G_Weight_Gold2, 0)  )   BETWEEN @WeightMin and @WeightMax "
        End If
        If CB_COLOR.Text <> "" Then
            sql += " And G_Color=@Color "
        End If

        ' CT_ID and S_ID are class-level strings, not controls. In VB a Nothing string compares
        ' equal to "", so Nothing also skips these filters.
        If CT_ID <> "" Then
            sql += " and CT_ID=@CT_ID"
        End If
        If CB_Collection.Text <> "" Then
            sql += " And Collection=@Collection "
        End If
        ' With neither currency radio checked, rows with either flag value are kept.
        If RB_Curr_Sec.Checked = True Then
            sql += " and Secondary_Currency_Flag='1' "
        ElseIf RB_Curr_Prim.Checked = True Then
            sql += " and Secondary_Currency_Flag='0' "
        End If
        If RB_Inventory_Type_All.Checked = False Then
            ' The Diamond option keeps Gold PO, Diamond PO and Production types, and the Gold
            ' option keeps Purchase Order. When neither of these nor All is checked, no type
            ' filter is added.
            If RB_Inventory_Type_Diamond.Checked = True Then
                sql += " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            Else
                If RB_Inventory_Type_Gold.Checked = True Then
                    sql += " and Inventory_Type in ('Purchase Order')"
                End If
            End If
        End If
        If T_S_REF_NUMBER.Text <> "" Then
            sql += " And Barcode=@RefNumber"
        End If


        If T_Description.Text <> "" Then
            ' The text is a parameter joined to % wildcards inside SQL, so it matches anywhere in
            ' the description; a % or _ typed by the user still acts as a LIKE wildcard.
            sql += " And description like '%' + @Description + '%'"
        End If

        ' Other1 and Other2 must match exactly, while Other3 and Other4 below match as substrings.
        If CB_Other1.Text <> "" Then
            sql += " And Other1 =@Other1 "
        End If

        If CB_Other2.Text <> "" Then
            sql += " And Other2 =@Other2 "
        End If

        If CB_Other3.Text <> "" Then
            sql += "  And Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql += "  And Other4 like '%' + @Other4 + '%' "
        End If

        If S_ID <> "" Then
            sql += " and S_ID =@S_ID "

        End If
        ' With CB_ALL_DATES unchecked, entry_date must fall inside the whole-day span built from
        ' the two pickers at the parameter step.
        If CB_ALL_DATES.Checked = False Then
            sql += " and entry_date between @DateFrom and @DateTo "
        End If

        ' The "less" option compares against the number typed in T_NUM; with neither quantity
        ' radio checked, no quantity condition is added.
        If RB_QTY_Greater_Zero.Checked = True Then
            sql += " and qty > 0 "
        ElseIf RB_QTY_Less_1.Checked = True Then
            sql += " and qty <= @Num "
        End If
        If CB_Load_Filetered_Barcodes.Checked = True Then
            ' Filter_My_Barcodes runs once, here, before MyBarcodeFilter is first appended. The
            ' later branches reuse the same string without calling it again, so this call must
            ' stay ahead of them.
            Filter_My_Barcodes()
            sql += MyBarcodeFilter
        End If

        ' Migrated_Flag is compared as text, so only the exact string "True" takes this path.
        If Migrated_Flag = "True" Then
            sql += " Union ALL "

            ' Production rows are split at Migrated_ID: this half takes Id above it and the next
            ' half takes Id at or below it. The id is written into the SQL as a quoted literal,
            ' and both halves append the same filter set as the single Production branch in the
            ' Else part.
            sql += " select   Barcode
              From Inventory I Where delete_flag='0' and Show_Catalog='1'  and Image_DB is not Null  and Inventory_Type = 'Production' and Id > '" & Migrated_ID & "'  "

            If CB_Warehouse.Text <> "" Then
                sql += " And warehouse=@Warehouse"
            End If
            If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then
                Try
                    T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                    T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
                Catch
                End Try
                If CB_Labor_Selling.Checked = True Then
                    sql += " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN @PriceMin and @PriceMax "
                Else
                    sql += " AND T_Total_Selling   BETWEEN @PriceMin and @PriceMax "
                End If
            End If
            If RB_Inventory_Type_All.Checked = False Then
                If RB_Inventory_Type_Diamond.Checked = True Then
                    sql += " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
                Else
                    If RB_Inventory_Type_Gold.Checked = True Then
                        sql += " and Inventory_Type in ('Purchase Order')"
                    End If
                End If
            End If
            If RB_Curr_Sec.Checked = True Then
                sql += " and Secondary_Currency_Flag='1' "
            ElseIf RB_Curr_Prim.Checked = True Then
                sql += " and Secondary_Currency_Flag='0' "
            End If
            If T_Description.Text <> "" Then
                sql += " And description like '%' + @Description + '%'"
            End If

            If CB_Other1.Text <> "" Then
                sql += " And Other1 =@Other1 "
            End If

            If CB_Other2.Text <> "" Then
                sql += " And Other2 =@Other2 "
            End If

            If CB_Other3.Text <> "" Then
                sql += "  And Other3 like '%' + @Other3 + '%' "
            End If
            If T_Other4.Text <> "" Then
                sql += "  And Other4 like '%' + @Other4 + '%' "
            End If
            If CB_Collection.Text <> "" Then
                sql += " And Collection=@Collection "
            End If
            If CT_ID <> "" Then
                sql += " and CT_ID=@CT_ID"
            End If
            If T_S_REF_NUMBER.Text <> "" Then
                sql += " And Barcode=@RefNumber"
            End If
            If CB_PRICE_RANGE.Text <> "" Then
                sql += " And T_Total_Selling BETWEEN '" & CB_PRICE_RANGE.SelectedItem("From_Value").ToString & "' and '" & CB_PRICE_RANGE.SelectedItem("To_Value").ToString & "' "
            End If

            If CB_ALL_DATES.Checked = False Then
                sql += " and entry_date between @DateFrom and @DateTo "
            End If
            If RB_QTY_Greater_Zero.Checked = True Then
                sql += " and qty > 0 "
            ElseIf RB_QTY_Less_1.Checked = True Then
                sql += " and qty <= @Num "
            End If
            If CB_COLOR.Text <> "" Then
                sql += " And G_Color=@Color "
            End If
            If T_WEIGHT_MAX.Text <> "" And T_WEIGHT_MIN.Text <> "" Then
                sql += " AND   ( COALESCE(G_Weight_Gold, 0) + COALESCE(G_Weight_Gold2, 0)  )   BETWEEN @WeightMin and @WeightMax "
            End If
            If S_ID <> "" Then
                sql += " and S_ID =@S_ID "
            End If

            If CB_Load_Filetered_Barcodes.Checked = True Then
                sql += MyBarcodeFilter
            End If
            ' Unlike the first branch, the Production and Purchase Order branches also append
            ' MyBarcodeFilter_Match, and only when the result grid reports more than one row.
            If DG_Match_Result.Rows.Count > 1 Then
                sql += MyBarcodeFilter_Match
            End If

            sql += " union all "

            ' Second Production half: rows with ID at or below Migrated_ID, filtered exactly like
            ' the first half.
            sql += " select   Barcode
        From Inventory I Where delete_flag='0'  and Show_Catalog='1'   and Image_DB is not Null and Inventory_Type = 'Production' and ID <= '" & Migrated_ID & "' "
            If CB_Warehouse.Text <> "" Then
                sql += " And warehouse=@Warehouse"
            End If
            If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then
                Try
                    T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                    T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
                Catch
                End Try
                If CB_Labor_Selling.Checked = True Then
                    sql += " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN @PriceMin and @PriceMax "
                Else
                    sql += " AND T_Total_Selling   BETWEEN @PriceMin and @PriceMax "
                End If
            End If
            If T_WEIGHT_MAX.Text <> "" And T_WEIGHT_MIN.Text <> "" Then
                sql += " AND   ( COALESCE(G_Weight_Gold, 0) + COALESCE(G_Weight_Gold2, 0)  )   BETWEEN @WeightMin and @WeightMax "
            End If
            If CB_PRICE_RANGE.Text <> "" Then
                sql += " And T_Total_Selling BETWEEN '" & CB_PRICE_RANGE.SelectedItem("From_Value").ToString & "' and '" & CB_PRICE_RANGE.SelectedItem("To_Value").ToString & "' "
            End If
            If RB_Inventory_Type_All.Checked = False Then
                If RB_Inventory_Type_Diamond.Checked = True Then
                    sql += " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
                Else
                    If RB_Inventory_Type_Gold.Checked = True Then
                        sql += " and Inventory_Type in ('Purchase Order')"
                    End If
                End If
            End If
            If RB_Curr_Sec.Checked = True Then
                sql += " and Secondary_Currency_Flag='1' "
            ElseIf RB_Curr_Prim.Checked = True Then
                sql += " and Secondary_Currency_Flag='0' "
            End If
            If CB_Collection.Text <> "" Then
                sql += " And Collection=@Collection "
            End If
            If CB_COLOR.Text <> "" Then
                sql += " And G_Color=@Color "
            End If

            If T_S_REF_NUMBER.Text <> "" Then
                sql += " And Barcode=@RefNumber"
            End If

            If T_Description.Text <> "" Then
                sql += " And description like '%' + @Description + '%'"
            End If

            If CB_Other1.Text <> "" Then
                sql += " And Other1 =@Other1 "
            End If

            If CB_Other2.Text <> "" Then
                sql += " And Other2 =@Other2 "
            End If

            If CB_Other3.Text <> "" Then
                sql += "  And Other3 like '%' + @Other3 + '%' "
            End If
            If T_Other4.Text <> "" Then
                sql += "  And Other4 like '%' + @Other4 + '%' "
            End If

            If CT_ID <> "" Then
                sql += " and CT_ID=@CT_ID"
            End If

            If S_ID <> "" Then
                sql += " and S_ID =@S_ID "
            End If
            If CB_ALL_DATES.Checked = False Then
                sql += " and entry_date between @DateFrom and @DateTo "
            End If
            If RB_QTY_Greater_Zero.Checked = True Then
                sql += " and qty > 0 "
            ElseIf RB_QTY_Less_1.Checked = True Then
                sql += " and qty <= @Num "
            End If
            If CB_Load_Filetered_Barcodes.Checked = True Then
                sql += MyBarcodeFilter
            End If
            If DG_Match_Result.Rows.Count > 1 Then
                sql += MyBarcodeFilter_Match
            End If
        Else
            ' Without migration, all Production rows come from this one branch, with the same
            ' filters the two halves use.
            sql += " Union All "

            sql += " select   Barcode
              From Inventory I Where delete_flag='0' and Show_Catalog='1'  and Image_DB is not Null   and Inventory_Type = 'Production'  "

            If CB_Warehouse.Text <> "" Then
                sql += " And warehouse=@Warehouse"
            End If


            If RB_Inventory_Type_All.Checked = False Then
                If RB_Inventory_Type_Diamond.Checked = True Then
                    sql += " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
                Else
                    If RB_Inventory_Type_Gold.Checked = True Then
                        sql += " and Inventory_Type in ('Purchase Order')"
                    End If
                End If
            End If

            If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then
                Try
                    T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                    T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
                Catch
                End Try
                If CB_Labor_Selling.Checked = True Then
                    sql += " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN @PriceMin and @PriceMax "
                Else
                    sql += " AND T_Total_Selling   BETWEEN @PriceMin and @PriceMax "
                End If
            End If
            If T_WEIGHT_MAX.Text <> "" And T_WEIGHT_MIN.Text <> "" Then
                sql += " AND   ( COALESCE(G_Weight_Gold, 0) + COALESCE(G_Weight_Gold2, 0)  )   BETWEEN @WeightMin and @WeightMax "
            End If
            If CB_PRICE_RANGE.Text <> "" Then
                sql += " And T_Total_Selling BETWEEN '" & CB_PRICE_RANGE.SelectedItem("From_Value").ToString & "' and '" & CB_PRICE_RANGE.SelectedItem("To_Value").ToString & "' "
            End If
            If T_Description.Text <> "" Then
                sql += " And description like '%' + @Description + '%'"
            End If

            If CB_Other1.Text <> "" Then
                sql += " And Other1 =@Other1 "
            End If

            If CB_Other2.Text <> "" Then
                sql += " And Other2 =@Other2 "
            End If

            If CB_Other3.Text <> "" Then
                sql += "  And Other3 like '%' + @Other3 + '%' "
            End If
            If T_Other4.Text <> "" Then
                sql += "  And Other4 like '%' + @Other4 + '%' "
            End If
            If CB_COLOR.Text <> "" Then
                sql += " And G_Color=@Color "
            End If
            If CB_Collection.Text <> "" Then
                sql += " And Collection=@Collection "
            End If
            If T_S_REF_NUMBER.Text <> "" Then
                sql += " And Barcode=@RefNumber"
            End If
            If RB_Curr_Sec.Checked = True Then
                sql += " and Secondary_Currency_Flag='1' "
            ElseIf RB_Curr_Prim.Checked = True Then
                sql += " and Secondary_Currency_Flag='0' "
            End If
            If CB_ALL_DATES.Checked = False Then
                sql += " and entry_date between @DateFrom and @DateTo "
            End If
            If RB_QTY_Greater_Zero.Checked = True Then
                sql += " and qty > 0 "
            ElseIf RB_QTY_Less_1.Checked = True Then
                sql += " and qty <= @Num "
            End If
            If CT_ID <> "" Then
                sql += " and CT_ID=@CT_ID"
            End If
            If CB_Load_Filetered_Barcodes.Checked = True Then
                sql += MyBarcodeFilter
            End If
            If DG_Match_Result.Rows.Count > 1 Then
                sql += MyBarcodeFilter_Match
            End If
            If S_ID <> "" Then
                sql += " and S_ID =@S_ID "

            End If
        End If
        sql += " Union All "
        ' Purchase Order branch for items of type Piece. Its price test differs from the earlier
        ' branches because a selling price computed from weight, labor, metal rates and margin
        ' replaces T_Total_Selling.
        sql += " select   Barcode
      From Inventory I Where delete_flag='0' and Show_Catalog='1'  and Image_DB is not Null  and Inventory_Type in ('Purchase Order') and G_Item_Type = 'Piece' "
        If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then
            Try
                T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
            Catch
            End Try
            If CB_Labor_Selling.Checked = True Then
                sql += " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN @PriceMin and @PriceMax "
            Else
                ' Price = base × (1 + G_Margin_Profit/100). Base = labor per unit × gold weight +
                ' fixed labor + 18K-equivalent weight × Frm_Main.Gold_Selling_18K + silver weight
                ' × Frm_Main.Silver_925_Selling. The karat CASE rescales weight by fineness over
                ' 750; a stock type not listed adds no gold value. Worked example: 14K, 10 g,
                ' labor 5, fixed 20, gold rate 60, margin 10 gives 50 + 20 + 7.8 × 60 = 538, and
                ' 538 × 1.1 = 591.8. The two rates are inserted as text.
                sql += " AND  ((G_Labor_Selling_Price*G_Weight_Gold  + G_Labor_Selling_Fixed )+ (case G_Stock_Type when  '18k' then G_Weight_Gold  when '9K' then G_Weight_Gold *375/750 when '14K' then G_Weight_Gold *585/750  when '21K' then G_Weight_Gold *875/750 when '22K' then G_Weight_Gold *916/750 when '24K' then G_Weight_Gold *999.99/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold  Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*G_Weight_Gold  + G_Labor_Selling_Fixed )+ (case G_Stock_Type when  '18k' then G_Weight_Gold  when '9K' then G_Weight_Gold *375/750 when '14K' then G_Weight_Gold *585/750  when '21K' then G_Weight_Gold *875/750 when '22K' then G_Weight_Gold *916/750 when '24K' then G_Weight_Gold *999.99/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold  Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit)  BETWEEN @PriceMin and @PriceMax "
            End If
        End If
        ' Reuses the barcode filter string built by Filter_My_Barcodes in the first branch.
        If CB_Load_Filetered_Barcodes.Checked = True Then
            sql += MyBarcodeFilter
        End If
        If DG_Match_Result.Rows.Count > 1 Then
            sql += MyBarcodeFilter_Match
        End If
        If CB_PRICE_RANGE.Text <> "" Then
            ' The price-range combo still tests T_Total_Selling here, even though the typed bounds
            ' above use the computed price.
            sql += " And T_Total_Selling BETWEEN '" & CB_PRICE_RANGE.SelectedItem("From_Value").ToString & "' and '" & CB_PRICE_RANGE.SelectedItem("To_Value").ToString & "' "
        End If

        If CB_COLOR.Text <> "" Then
            sql += " And G_Color=@Color "
        End If
        If CB_Warehouse.Text <> "" Then
            sql += " And warehouse=@Warehouse"
        End If
        If T_WEIGHT_MAX.Text <> "" And T_WEIGHT_MIN.Text <> "" Then
            sql += " AND   ( COALESCE(G_Weight_Gold, 0) + COALESCE(G_Weight_Gold2, 0)  )   BETWEEN @WeightMin and @WeightMax "
        End If
        ' For this Purchase Order branch, choosing the Diamond option makes the type list
        ' contradict the fixed type, so the branch contributes nothing.
        If RB_Inventory_Type_All.Checked = False Then
            If RB_Inventory_Type_Diamond.Checked = True Then
                sql += " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            Else
                If RB_Inventory_Type_Gold.Checked = True Then
                    sql += " and Inventory_Type in ('Purchase Order')"
                End If
            End If
        End If


        If T_Description.Text <> "" Then
            sql += " And description like '%' + @Description + '%'"
        End If

        If CB_Other1.Text <> "" Then
            sql += " And Other1 =@Other1 "
        End If

        If CB_Other2.Text <> "" Then
            sql += " And Other2 =@Other2 "
        End If

        If CB_Other3.Text <> "" Then
            sql += "  And Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql += "  And Other4 like '%' + @Other4 + '%' "
        End If
        If CB_ALL_DATES.Checked = False Then
            sql += " and entry_date between @DateFrom and @DateTo "
        End If
        If RB_Curr_Sec.Checked = True Then
            sql += " and Secondary_Currency_Flag='1' "
        ElseIf RB_Curr_Prim.Checked = True Then
            sql += " and Secondary_Currency_Flag='0' "
        End If
        If CB_Collection.Text <> "" Then
            sql += " And Collection=@Collection "
        End If
        If T_S_REF_NUMBER.Text <> "" Then
            sql += " And Barcode=@RefNumber"
        End If
        If RB_QTY_Greater_Zero.Checked = True Then
            sql += " and qty > 0 "
        ElseIf RB_QTY_Less_1.Checked = True Then
            sql += " and qty <= @Num "
        End If
        If CT_ID <> "" Then
            sql += " and CT_ID=@CT_ID"
        End If
        If S_ID <> "" Then
            sql += " and S_ID =@S_ID "

        End If

        sql += " Union All "

        ' Purchase Order branch for Bulk items. It uses the same optional filters and the same
        ' computed price as the Piece branch, appended in a different order, which does not change
        ' the result because all are ANDed.
        sql += " select   Barcode
        From Inventory I Where delete_flag='0' and Show_Catalog='1'  and Image_DB is not Null and Inventory_Type in ('Purchase Order') and G_Item_Type = 'Bulk' 
"
        If CB_Warehouse.Text <> "" Then
            sql += " And warehouse=@Warehouse"
        End If
        If CB_Collection.Text <> "" Then
            sql += " And Collection=@Collection "
        End If
        If T_Description.Text <> "" Then
            sql += " And description like '%' + @Description + '%'"
        End If

        If CB_Other1.Text <> "" Then
            sql += " And Other1 =@Other1 "
        End If

        If CB_Other2.Text <> "" Then
            sql += " And Other2 =@Other2 "
        End If

        If CB_Other3.Text <> "" Then
            sql += "  And Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql += "  And Other4 like '%' + @Other4 + '%' "
        End If

        If RB_Curr_Sec.Checked = True Then
            sql += " and Secondary_Currency_Flag='1' "
        ElseIf RB_Curr_Prim.Checked = True Then
            sql += " and Secondary_Currency_Flag='0' "
        End If
        If CB_Load_Filetered_Barcodes.Checked = True Then
            sql += MyBarcodeFilter
        End If
        If DG_Match_Result.Rows.Count > 1 Then
            sql += MyBarcodeFilter_Match
        End If
        If T_WEIGHT_MAX.Text <> "" And T_WEIGHT_MIN.Text <> "" Then
            sql += " AND   ( COALESCE(G_Weight_Gold, 0) + COALESCE(G_Weight_Gold2, 0)  )   BETWEEN @WeightMin and @WeightMax "
        End If
        If RB_Inventory_Type_All.Checked = False Then
            If RB_Inventory_Type_Diamond.Checked = True Then
                sql += " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            Else
                If RB_Inventory_Type_Gold.Checked = True Then
                    sql += " and Inventory_Type in ('Purchase Order')"
                End If
            End If
        End If
        If CB_PRICE_RANGE.Text <> "" Then
            sql += " And T_Total_Selling BETWEEN '" & CB_PRICE_RANGE.SelectedItem("From_Value").ToString & "' and '" & CB_PRICE_RANGE.SelectedItem("To_Value").ToString & "' "
        End If
        If CB_COLOR.Text <> "" Then
            sql += " And G_Color=@Color "
        End If
        If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then
            Try
                T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
            Catch
            End Try
            If CB_Labor_Selling.Checked = True Then
                sql += " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN @PriceMin and @PriceMax "
            Else
                ' The same formula as the Piece branch. For example, a Silver item of 20 g with
                ' labor 2 per unit, fixed 0 and margin 0 prices at 20 × 2 + 20 ×
                ' Silver_925_Selling; its gold term is 0 because Silver is not in the karat list.
                sql += " AND  ((G_Labor_Selling_Price*G_Weight_Gold + G_Labor_Selling_Fixed)+ (case G_Stock_Type when  '18k' then G_Weight_Gold when '9K' then G_Weight_Gold *375/750 when '14K' then G_Weight_Gold*585/750  when '21K' then G_Weight_Gold*875/750 when '22K' then G_Weight_Gold*916/750 when '24K' then G_Weight_Gold*999.99/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*G_Weight_Gold + G_Labor_Selling_Fixed)+ (case G_Stock_Type when  '18k' then G_Weight_Gold when '9K' then G_Weight_Gold *375/750 when '14K' then G_Weight_Gold*585/750  when '21K' then G_Weight_Gold*875/750 when '22K' then G_Weight_Gold*916/750 when '24K' then G_Weight_Gold*999.99/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit)  BETWEEN @PriceMin and @PriceMax "
            End If
        End If

        If S_ID <> "" Then
            sql += " and S_ID =@S_ID "
        End If
        If CB_ALL_DATES.Checked = False Then
            sql += " and entry_date between @DateFrom and @DateTo "
        End If
        If RB_QTY_Greater_Zero.Checked = True Then
            sql += " and qty > 0 "
        ElseIf RB_QTY_Less_1.Checked = True Then
            sql += " and qty <= @Num "
        End If
        If CT_ID <> "" Then
            sql += " and CT_ID=@CT_ID"
        End If
        If RB_Curr_Sec.Checked = True Then
            sql += " and Secondary_Currency_Flag='1' "
        ElseIf RB_Curr_Prim.Checked = True Then
            sql += " and Secondary_Currency_Flag='0' "
        End If
        If T_S_REF_NUMBER.Text <> "" Then
            sql += " And Barcode=@RefNumber"
        End If
        ' Closes the derived table; Final is the alias the outer SELECT DISTINCT reads Barcode
        ' from.
        sql += " ) as Final "

        ' Every parameter is added whether or not its placeholder was appended; the ones the text
        ' does not use are simply never referenced.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        ' The values are strings, so they go as nvarchar and SQL Server converts them for the
        ' BETWEEN comparisons.
        cmd.Parameters.AddWithValue("@PriceMin", T_PRICE_MIN.Text)
        cmd.Parameters.AddWithValue("@PriceMax", T_PRICE_MAX.Text)
        cmd.Parameters.AddWithValue("@WeightMin", T_WEIGHT_MIN.Text)
        cmd.Parameters.AddWithValue("@WeightMax", T_WEIGHT_MAX.Text)
        cmd.Parameters.AddWithValue("@Color", CB_COLOR.Text)
        ' A parameter whose value is Nothing counts as not supplied and the query would fail, so
        ' Nothing is replaced with an empty string.
        cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
        cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
        cmd.Parameters.AddWithValue("@RefNumber", T_S_REF_NUMBER.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Other1", CB_Other1.Text)
        cmd.Parameters.AddWithValue("@Other2", CB_Other2.Text)
        cmd.Parameters.AddWithValue("@Other3", CB_Other3.Text)
        cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
        ' Appending clock times turns the picked days into an inclusive span, so a From day and a
        ' To day two days later cover three whole days, up to 23:59:59 on the last. The text is
        ' parsed by SQL Server in the picker's displayed format.
        cmd.Parameters.AddWithValue("@DateFrom", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@DateTo", DTP_TO.Text & " 11:59:59 PM")
        cmd.Parameters.AddWithValue("@Num", T_NUM.Text)
        adp = New SqlDataAdapter(cmd)

        Dim dtCatalog As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        ' Fill leaves an already open connection open, so the explicit Close below is what ends
        ' it.
        adp.Fill(dtCatalog)
        con.Close()

        Dim barcodesList As New List(Of String)
        ' Each returned row contributes one barcode. An empty result gives an empty string, which
        ' is still passed to the script as a quoted empty argument.
        For Each row As DataRow In dtCatalog.Rows
            barcodesList.Add(row("Barcode").ToString())
        Next

        ' Join the barcodes with a comma as separator
        Dim barcodesString As String = String.Join(",", barcodesList)

        ' Display the barcodes string in the console
        Console.WriteLine("Barcodes sent to pythin:" & barcodesString)

        ' Run the Python script
        Dim process As New Process()
        process.StartInfo.FileName = "python" ' Assumes Python is in the system PATH
        ' Four arguments in fixed order: script, image path, folder path and the comma-joined
        ' barcodes. Each is quoted so that spaces, quotes and trailing backslashes reach the
        ' script as one argument.
        process.StartInfo.Arguments = $"{QuoteProcessArgument(pythonScript)} {QuoteProcessArgument(uploadedImagePath)} {QuoteProcessArgument(folderPath)} {QuoteProcessArgument(barcodesString)}" ' Pass the image path to the Python script
        ' Redirecting the streams requires UseShellExecute False. UTF-8 decoding keeps non-ASCII
        ' text intact as long as the script writes UTF-8.
        process.StartInfo.RedirectStandardOutput = True
        process.StartInfo.RedirectStandardError = True
        process.StartInfo.UseShellExecute = False
        process.StartInfo.CreateNoWindow = True
        process.StartInfo.StandardOutputEncoding = System.Text.Encoding.UTF8
        process.StartInfo.StandardErrorEncoding = System.Text.Encoding.UTF8

        process.Start()

        ' Read the output and errors (if any)
        Dim output As String = process.StandardOutput.ReadToEnd()
        ' Standard error is read only after standard output reaches end of stream, and WaitForExit
        ' then waits for the process to finish.
        Dim errorOutput As String = process.StandardError.ReadToEnd()
        process.WaitForExit()

        ' Display the Python script results
        DisplayPythonResults(output)
        ' Calls the catalog-load handler directly with Nothing for both sender and event args, so
        ' that handler must not depend on either.
        B_Load_Catalog_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Quotes one value so that a command line split by Microsoft C runtime rules, which python.exe
    ''' follows, yields it back unchanged. The value is always wrapped in double quotes, and
    ''' backslashes are escaped only where they come before a quote. The function is Shared and uses
    ''' no instance state.
    ''' </summary>
    Private Shared Function QuoteProcessArgument(value As String) As String
        Dim sb As New StringBuilder()
        sb.Append(""""c)
        Dim backslashes As Integer = 0
        ' A Nothing value is treated as empty and yields just a pair of quotes.
        For Each ch As Char In If(value, "")
            ' Backslashes are only counted, not written, until the next character shows whether
            ' they come before a quote.
            If ch = "\"c Then
                backslashes += 1
            ElseIf ch = """"c Then
                ' Before a quote, each pending backslash is doubled and one more escapes the
                ' quote, so a\"b becomes a\\\"b.
                sb.Append("\"c, backslashes * 2 + 1)
                sb.Append(""""c)
                backslashes = 0
            Else
                ' Before any other character, pending backslashes are literal and are copied as
                ' they are, so C:\x stays C:\x.
                sb.Append("\"c, backslashes)
                sb.Append(ch)
                backslashes = 0
            End If
        Next
        ' Trailing backslashes are doubled so that the closing quote is not escaped; C:\dir\
        ' becomes "C:\dir\\".
        sb.Append("\"c, backslashes * 2)
        sb.Append(""""c)
        Return sb.ToString()
    End Function
End Class
