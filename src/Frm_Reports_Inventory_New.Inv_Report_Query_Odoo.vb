' Builds one SQL statement for an inventory valuation report and leaves it in the form's sql
' field. The statement joins three SELECTs with UNION ALL. The first covers Gold PO, Diamond PO
' and Production rows, priced from stored cost columns. The second and third cover Purchase Order
' pieces and bulk items, priced from weight, labor and metal rates read from Frm_Main. Each branch
' gets its own WHERE filters from the form's controls, so a filter narrows only the branch it is
' appended to. All three branches return the same eight columns in the same order, as UNION ALL
' requires.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms

Partial Public Class Frm_Reports_Inventory_New
    Inherits Form

    ''' <summary>
    ''' Runs no query and returns nothing; its whole result is the text assigned to sql, which it
    ''' overwrites at the start. Rates from Frm_Main and control values are copied into the text at
    ''' the moment of the call. The method must therefore be called again after any filter control,
    ''' rate, CT_ID or S_ID changes, or the statement still reflects the old values.
    ''' </summary>
    Sub Inv_Report_Query_Odoo()

        Dim Today_date As Date = Today
        ' First branch: non-deleted rows whose Inventory_Type is Gold PO, Diamond PO or
        ' Production, skipping rows flagged to skip weight calculations (a null flag counts as not
        ' skipped). When Fixed_Cost_Price is '1', the unit price is the stored T_Total_Cost.
        ' Otherwise it is T_Overall_Cost plus T_Equivalent_Gold_18K times the 18K buying rate,
        ' e.g. 200 + 5 × 60 = 500. The LBP columns multiply the USD figure by LBP_RATE_Buy, and
        ' the Total Balance columns multiply by Qty, so Qty 3 gives 1500 USD.
        sql = " select    Entry_Date,Barcode, Description,Qty,
        Case  Fixed_Cost_Price When '1' then T_Total_Cost Else T_Overall_Cost + T_Equivalent_Gold_18K* (" & Frm_Main.Gold_Buying_18K_Real & ") End as [Unit Price USD],
      (( Case  Fixed_Cost_Price When '1' then T_Total_Cost Else T_Overall_Cost + T_Equivalent_Gold_18K* (" & Frm_Main.Gold_Buying_18K_Real & ") End ) * " & Frm_Main.LBP_RATE_Buy & " ) as [Unit Price LBP],
         Case  Fixed_Cost_Price When '1' then T_Total_Cost *Qty Else (T_Overall_Cost + T_Equivalent_Gold_18K* (" & Frm_Main.Gold_Buying_18K_Real & "))*Qty End as [Total Balance USD],
        (( Case  Fixed_Cost_Price When '1' then T_Total_Cost *Qty Else (T_Overall_Cost + T_Equivalent_Gold_18K* (" & Frm_Main.Gold_Buying_18K_Real & "))*Qty End ) * " & Frm_Main.LBP_RATE_Buy & " ) as [Total Balance LBP]
       From Inventory I Where delete_flag='0' 
            and (Skip_Weight_Calculations='0' or Skip_Weight_Calculations is null)
                    and Inventory_Type in ('Gold PO','Diamond PO','Production') "


        ' Each non-empty combo box adds an exact-match condition to this branch; an empty box adds
        ' nothing, leaving that column unfiltered. Doubling single quotes keeps an apostrophe
        ' typed by the user inside the SQL string literal, e.g. d'or is sent as d''or, instead of
        ' letting it end the literal early.
        If CB_Warehouse.Text <> "" Then sql &= " And warehouse='" & CB_Warehouse.Text.Replace("'", "''") & "' "
        If CB_COLOR.Text <> "" Then sql &= " And G_Color='" & CB_COLOR.Text.Replace("'", "''") & "' "
        If CB_Origin.Text <> "" Then sql &= " And  Origin='" & CB_Origin.Text.Replace("'", "''") & "' "
        If CB_Group.Text <> "" Then sql &= " and Item_Group= '" & CB_Group.Text.Replace("'", "''") & "' "
        ' This branch already limits Inventory_Type to Gold PO, Diamond PO and Production.
        ' Choosing any other type here, such as Purchase Order, therefore makes the branch return
        ' no rows, and the report then holds only what the later branches return.
        If CB_Inventory_Type.Text <> "" Then sql &= " And Inventory_Type='" & CB_Inventory_Type.Text.Replace("'", "''") & "' "
        If CB_Collection.Text <> "" Then sql &= " And Collection='" & CB_Collection.Text.Replace("'", "''") & "' "
        ' G_Item_Type is not otherwise restricted in this branch, so the chosen item type filters
        ' these rows normally. The two Purchase Order branches are already fixed to Piece or Bulk.
        If CB_Item_Type.Text <> "" Then sql &= " And G_Item_Type='" & CB_Item_Type.Text.Replace("'", "''") & "' "

        If CB_Price_Range.Text <> "" Then
            ' The selected price range item supplies From_Value and To_Value fields, and both
            ' bounds are inclusive because BETWEEN is. In this branch they are compared with the
            ' stored T_Total_Selling column. The Purchase Order branches compare the same bounds
            ' with a selling value computed per row from weights and rates.
            sql &= " And T_Total_Selling BETWEEN '" & CB_Price_Range.SelectedItem("From_Value").ToString & "' and '" & CB_Price_Range.SelectedItem("To_Value").ToString & "' "
        End If
        ' The external reference and barcode boxes match whole values exactly. The Model, Other3,
        ' Other4 and Description boxes, by contrast, match any substring.
        If (T_EXTERNAL_REF_NUMBER.Text <> "") Then
            sql &= "  And External_Ref_Number = '" & (T_EXTERNAL_REF_NUMBER.Text.Replace("'", "''")) & "' "
        End If
        If (T_S_REF_NUMBER.Text <> "") Then
            sql &= "  And Barcode = '" & (T_S_REF_NUMBER.Text.Replace("'", "''")) & "' "
        End If
        ' The inventory-type radio buttons act across all three branches. 'Diamond' repeats this
        ' branch's own type list, so this branch is kept and the Purchase Order branches are
        ' emptied. 'Gold' requires Purchase Order, which no row here can match, so this branch
        ' returns nothing. With 'All' checked no condition is added. The block is repeated in each
        ' branch so the choice reaches every WHERE clause.
        If RB_Inventory_Type_All.Checked = False Then
            If RB_Inventory_Type_Diamond.Checked = True Then
                sql &= " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked Then
                sql &= " and Inventory_Type in ('Purchase Order')"
            End If
        End If
        ' Drops rows whose G_Stock_Type is 'Other'. Under SQL comparison rules a row with a null
        ' G_Stock_Type also fails the <> test, so it is dropped as well while this box is checked.
        If (CB_Exclude_Other.Checked = True) Then
            sql &= "   and G_Stock_Type <> 'Other'  "
        End If
        If (T_S_SIZE.Text <> "") Then
            sql &= " And G_Size='" & (T_S_SIZE.Text.Replace("'", "''")) & "' "
        End If
        ' Model, Other3 and Other4 are wrapped in % on both sides, so typing ring matches a value
        ' such as Gold ring 2. Other1 and Other2 must equal the whole value.
        If (T_Model.Text <> "") Then
            sql &= "  And Model like '%" & (T_Model.Text.Replace("'", "''")) & "%' "
        End If
        If (CB_Other1.Text <> "") Then
            sql &= " And Other1 ='" & (CB_Other1.Text.Replace("'", "''")) & "' "
        End If
        If (CB_Other2.Text <> "") Then
            sql &= " And Other2 ='" & (CB_Other2.Text.Replace("'", "''")) & "' "
        End If
        If (CB_Other3.Text <> "") Then
            sql &= "  And Other3 like '%" & (CB_Other3.Text.Replace("'", "''")) & "%' "
        End If
        If (T_Other4.Text <> "") Then
            sql &= "  And Other4 like '%" & (T_Other4.Text.Replace("'", "''")) & "%' "
        End If
        ' Unless all dates are allowed, the pickers' displayed text is pasted into the literal
        ' with times appended. This covers both end days in full: the From day from midnight and
        ' the To day up to 11:59:59 PM. The database has to accept the pickers' display format for
        ' these literals to compare as dates.
        If CB_ALL_DATES.Checked = False Then
            sql &= "  and entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
        End If
        ' CT_ID and S_ID are form-level strings read here rather than controls. An empty string
        ' adds no condition for that column, and quotes inside them are doubled like the typed
        ' text.
        If (CT_ID <> "") Then
            sql &= " and CT_ID ='" & (CT_ID.Replace("'", "''")) & "' "
        End If
        If (S_ID <> "") Then
            sql &= " and S_ID ='" & (S_ID.Replace("'", "''")) & "' "
        End If

        ' The quantity radio buttons are alternatives. One keeps only rows with Qty above zero.
        ' The other keeps rows whose Qty is at most the number typed in T_NUM; with 1 typed, Qty
        ' 1, 0 and negative values stay. With neither checked, every quantity is kept.
        If (RB_QTY_Greater_Zero.Checked = True) Then
            sql &= " and QTY > 0 "
        ElseIf (RB_QTY_Less_1.Checked = True) Then
            sql &= " and Qty <= '" & (T_NUM.Text.Replace("'", "''")) & "'  "
        End If
        If (T_Description.Text <> "") Then
            sql &= " and Description like '%" & (T_Description.Text.Replace("'", "''")) & "%' "
        End If
        ' The selling-price range applies only when both bounds are filled. One filled bound on
        ' its own adds no condition.
        If (T_PRICE_MAX.Text <> "") And (T_PRICE_MIN.Text <> "") Then

            ' Writes each bound back through CDbl, so later code reads a plain number, e.g. ' 15 '
            ' becomes 15. This rewrite happens only here, before the Purchase Order branches read
            ' the same text boxes, so those branches depend on this block running first. If CDbl
            ' fails on the minimum, the maximum is not reached and both keep their typed text.
            Try
                T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
            Catch
            End Try
            ' With the labor option checked, the range is tested against the per-weight labor
            ' selling price, and only items with G_Labor_Selling_Fixed '0' qualify. Otherwise it
            ' is tested against the stored T_Total_Selling.
            If (CB_Labor_Selling.Checked = True) Then
                sql &= " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN '" & (T_PRICE_MIN.Text.Replace("'", "''")) & "' and '" & (T_PRICE_MAX.Text.Replace("'", "''")) & "' "
            Else
                sql &= " AND T_Total_Selling   BETWEEN '" & (T_PRICE_MIN.Text.Replace("'", "''")) & "' and '" & (T_PRICE_MAX.Text.Replace("'", "''")) & "' "
            End If

        End If
        ' The cost range follows the same rules as the selling range: both bounds must be filled,
        ' and each is rewritten through CDbl before any branch reads it.
        If (T_Cost_Max.Text <> "") And (T_Cost_Min.Text <> "") Then
            Try
                T_Cost_Min.Text = CDbl(T_Cost_Min.Text)
                T_Cost_Max.Text = CDbl(T_Cost_Max.Text)
            Catch
            End Try
            ' Labor-only cost matches require G_Labor_Cost_Fixed '0' and test G_Labor_Cost_Price.
            ' Otherwise this branch tests the stored T_Total_Cost, while the Purchase Order
            ' branches compute a cost value per row.
            If (CB_Labor_Cost.Checked = True) Then
                sql &= " And G_Labor_Cost_Fixed ='0' AND G_Labor_Cost_Price   BETWEEN '" & (T_Cost_Min.Text.Replace("'", "''")) & "' and '" & (T_Cost_Max.Text.Replace("'", "''")) & "' "
            Else
                sql &= " AND T_Total_Cost   BETWEEN '" & (T_Cost_Min.Text.Replace("'", "''")) & "' and '" & (T_Cost_Max.Text.Replace("'", "''")) & "' "
            End If
        End If
        ' The currency radio buttons keep rows whose Secondary_Currency_Flag is '1' or '0'; with
        ' neither checked, both kinds stay. In the Purchase Order branches the same flag also
        ' decides whether the computed selling and cost values convert labor with the LBP rates.
        If RB_Curr_Sec.Checked Then
            sql &= " and Secondary_Currency_Flag='1' "
        ElseIf RB_Curr_Prim.Checked Then
            sql &= " and Secondary_Currency_Flag='0' "
        End If
        ' When either supplier option is checked, Filter_My_Suppliers is called to prepare
        ' MySupplierFilter, and that text is appended to this branch's WHERE clause. The call has
        ' to come before MySupplierFilter is read. It is repeated in each branch so each WHERE
        ' clause gets its own copy.
        If CB_Exclude_Filetered_Suppliers.Checked Or (CB_Filter_Suppliers.Checked = True) Then

            ' MySupplierFilter is joined with no connector or space added here, so the prepared
            ' text has to supply its own leading AND and spacing to continue the clause.
            Filter_My_Suppliers()
            sql = sql & MySupplierFilter

        End If
        ' Second branch: Purchase Order rows with G_Item_Type 'Piece'. Unit price is labor per
        ' weight times gold weight, plus fixed labor, plus the stock-type-scaled weight times
        ' Gold_Buying_18K_Real. Silver rows add their weight times Silver_925_Buying. '18k' weight
        ' passes unchanged, other listed types scale by a ratio over 750 (9K, 14K, 21K, 22K, 24K
        ' numerators from Frm_Main), and unlisted types add no gold. Example: weight 6, 10K, labor
        ' 2, fixed 5, rate 60 gives 12 + 5 + 6×417/750×60 = 217.16.
        sql = sql & "Union All " &
       "Select  Entry_Date,Barcode, Description, Qty,
        (G_Labor_Cost_Price*G_Weight_Gold + G_Labor_Cost_Fixed)+ (case G_Stock_Type when  '18k' then G_Weight_Gold when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*708/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Buying & ")
         as [Unit Price USD],
        ((G_Labor_Cost_Price*G_Weight_Gold + G_Labor_Cost_Fixed)+ (case G_Stock_Type when  '18k' then G_Weight_Gold when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*708/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Buying & ") )
         * " & Frm_Main.LBP_RATE_Buy & " as [Unit Price LBP],
        (G_Labor_Cost_Price*G_Weight_Gold*qty + G_Labor_Cost_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Buying & ")
         as [Total Balance USD],
        ((G_Labor_Cost_Price*G_Weight_Gold*qty + G_Labor_Cost_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Buying & ") )
         * " & Frm_Main.LBP_RATE_Buy & " as [Total Balance LBP]
        From Inventory I Where delete_flag='0'
                       and Inventory_Type in ('Purchase Order') and G_Item_Type = 'Piece' "

        ' This branch's filters come in a different order from the first branch. Order inside one
        ' WHERE clause does not change the rows, but every filter meant for pieces must be
        ' appended before the next Union All. Anything added later lands in the bulk branch
        ' instead.
        If CB_Warehouse.Text <> "" Then sql &= " And warehouse='" & CB_Warehouse.Text.Replace("'", "''") & "' "
        ' Here the 'Diamond' choice adds a type list that no Purchase Order row can match, so it
        ' empties this branch. 'Gold' only repeats the branch's own Purchase Order restriction.
        If RB_Inventory_Type_All.Checked = False Then
            If RB_Inventory_Type_Diamond.Checked = True Then
                sql &= " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked Then
                sql &= " and Inventory_Type in ('Purchase Order')"
            End If
        End If

        If CB_Group.Text <> "" Then sql &= " and Item_Group= '" & CB_Group.Text.Replace("'", "''") & "' "

        If (T_S_SIZE.Text <> "") Then
            sql &= " And G_Size='" & (T_S_SIZE.Text.Replace("'", "''")) & "' "
        End If

        ' For pieces, the price range is compared with a selling value computed per row rather
        ' than a stored column. A CASE on Secondary_Currency_Flag picks the converted formula for
        ' '1' and the unconverted one for any other value, null included.
        If CB_Price_Range.Text <> "" Then
            sql &= " And 
             case Secondary_Currency_Flag  when  '1' Then "
            ' Frm_Main.Currency_Control sets the direction of conversion for secondary-currency
            ' rows. 'Multiply' multiplies labor selling price and fixed labor by LBP_RATE_SELL;
            ' any other value divides them by it. Metal and silver terms use the selling rates and
            ' are not converted.
            If Frm_Main.Currency_Control = "Multiply" Then
                ' The selling value is labor plus metal plus silver, then the same total again
                ' times 0.01 × G_Margin_Profit, which equals total × (1 + margin/100). Example:
                ' labor 30, metal 470, no silver, margin 20 gives 500 + 500×0.01×20 = 600. Every
                ' term includes qty, so the range is tested against the whole row's value, not one
                ' piece.
                sql &= " ((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
            Else
                ' Same formula as the Multiply case, except labor is divided by LBP_RATE_SELL. For
                ' example, labor 150000 with a rate of 1500 counts as 100 before the metal and
                ' margin terms are added.
                sql &= " ((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
            End If
            ' This is the ELSE part of the CASE, used for rows whose flag is not '1'. Labor is
            ' taken as stored, with the same metal, silver and margin terms. The newline around
            ' Else and the End that follows close the CASE before BETWEEN is appended.
            sql &= vbCrLf & "Else" & vbCrLf & "((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit)
End "
            ' BETWEEN applies to the value of the whole CASE. The bounds come from the same price
            ' range item the first branch uses.
            sql &= " BETWEEN '" & CB_Price_Range.SelectedItem("From_Value").ToString & "' and '" & CB_Price_Range.SelectedItem("To_Value").ToString & "' "
        End If

        ' Color, origin, reference, barcode, collection, item type and inventory type filters
        ' repeat the first branch's tests, each appended again so they reach this branch's WHERE
        ' clause.
        If (CB_COLOR.Text <> "") Then
            sql &= " And G_Color='" & (CB_COLOR.Text.Replace("'", "''")) & "' "
        End If
        If (CB_Origin.Text <> "") Then
            sql &= " And  Origin='" & (CB_Origin.Text.Replace("'", "''")) & "' "
        End If
        If (CB_Exclude_Other.Checked = True) Then
            sql &= "   and G_Stock_Type <> 'Other'  "
        End If
        If (T_EXTERNAL_REF_NUMBER.Text <> "") Then
            sql &= "  And External_Ref_Number = '" & (T_EXTERNAL_REF_NUMBER.Text.Replace("'", "''")) & "' "
        End If
        If (T_S_REF_NUMBER.Text <> "") Then
            sql &= "  And Barcode = '" & (T_S_REF_NUMBER.Text.Replace("'", "''")) & "' "
        End If
        If (CB_Collection.Text <> "") Then
            sql &= " And Collection='" & (CB_Collection.Text.Replace("'", "''")) & "' "
        End If
        If (CB_Item_Type.Text <> "") Then
            sql &= " And G_Item_Type='" & (CB_Item_Type.Text.Replace("'", "''")) & "' "
        End If
        If (CB_Inventory_Type.Text <> "") Then
            sql &= " And Inventory_Type='" & CB_Inventory_Type.Text.Replace("'", "''") & "' "
        End If
        ' The same whole-day window as in the first branch, rebuilt from the pickers so every
        ' branch uses identical bounds.
        If CB_ALL_DATES.Checked = False Then
            sql &= "  and entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
        End If
        ' A second call refreshes MySupplierFilter for this branch. Whatever Filter_My_Suppliers
        ' produces for these controls is appended here too.
        If CB_Exclude_Filetered_Suppliers.Checked Or (CB_Filter_Suppliers.Checked = True) Then

            Filter_My_Suppliers()
            sql = sql & MySupplierFilter

        End If

        ' Model, Other1 to Other4, CT_ID, S_ID, quantity, description and currency tests follow,
        ' with the same meanings as in the first branch but applied to pieces.
        If (T_Model.Text <> "") Then
            sql &= "  And Model like '%" & (T_Model.Text.Replace("'", "''")) & "%' "
        End If
        If (CB_Other1.Text <> "") Then
            sql &= " And Other1 ='" & (CB_Other1.Text.Replace("'", "''")) & "' "
        End If
        If (CB_Other2.Text <> "") Then
            sql &= " And Other2 ='" & (CB_Other2.Text.Replace("'", "''")) & "' "
        End If
        If (CB_Other3.Text <> "") Then
            sql &= "  And Other3 like '%" & (CB_Other3.Text.Replace("'", "''")) & "%' "
        End If
        If (T_Other4.Text <> "") Then
            sql &= "  And Other4 like '%" & (T_Other4.Text.Replace("'", "''")) & "%' "
        End If
        If (CT_ID <> "") Then
            sql &= " and CT_ID ='" & (CT_ID.Replace("'", "''")) & "' "
        End If
        If (S_ID <> "") Then
            sql &= " and S_ID ='" & (S_ID.Replace("'", "''")) & "' "
        End If
        If (RB_QTY_Greater_Zero.Checked = True) Then
            sql &= " and QTY > 0 "
        ElseIf (RB_QTY_Less_1.Checked = True) Then
            sql &= " and Qty <= '" & (T_NUM.Text.Replace("'", "''")) & "'  "
        End If

        If (T_Description.Text <> "") Then
            sql &= " and Description like '%" & (T_Description.Text.Replace("'", "''")) & "%' "
        End If
        If RB_Curr_Sec.Checked Then
            sql &= " and Secondary_Currency_Flag='1' "
        ElseIf RB_Curr_Prim.Checked Then
            sql &= " and Secondary_Currency_Flag='0' "
        End If
        ' CDbl is not applied here. The bounds are the text already rewritten by the first
        ' branch's block, or the text as typed if that conversion failed.
        If (T_PRICE_MAX.Text <> "") And (T_PRICE_MIN.Text <> "") Then
            ' The labor option gives the same test in every branch, because it reads only labor
            ' columns that each branch's rows carry.
            If (CB_Labor_Selling.Checked = True) Then
                sql &= " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN '" & (T_PRICE_MIN.Text.Replace("'", "''")) & "' and '" & (T_PRICE_MAX.Text.Replace("'", "''")) & "' "
            Else
                ' Without the labor option, the range is tested against the computed selling
                ' value, built from the same flag CASE as the price range filter above but with
                ' the typed bounds.
                sql &= "  And
             case Secondary_Currency_Flag  when  '1' Then "
                If Frm_Main.Currency_Control = "Multiply" Then
                    sql &= " ((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
                Else
                    sql &= " ((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
                End If
                ' The ELSE expression, End and BETWEEN are separate appends. Each starts with a
                ' newline or space, so keywords do not run into the preceding text.
                sql &= vbCrLf & "Else" & vbCrLf & "((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit)"
                sql &= vbCrLf & "End "
                sql &= " BETWEEN '" & (T_PRICE_MIN.Text.Replace("'", "''")) & "' and '" & (T_PRICE_MAX.Text.Replace("'", "''")) & "' "
            End If
        End If
        ' For pieces without the labor option, the cost range is tested against a cost value
        ' computed per row, not the stored T_Total_Cost.
        If (T_Cost_Max.Text <> "") And (T_Cost_Min.Text <> "") Then
            If (CB_Labor_Cost.Checked = True) Then
                sql &= " And G_Labor_Cost_Fixed ='0' AND G_Labor_Cost_Price   BETWEEN '" & (T_Cost_Min.Text.Replace("'", "''")) & "' and '" & (T_Cost_Max.Text.Replace("'", "''")) & "' "
            Else
                ' The cost value is labor plus metal at Gold_Buying_18K_Real plus silver at
                ' Silver_925_Buying, with no margin term. For rows whose flag is not '1' it
                ' therefore equals the Total Balance USD column. For flag '1', labor is multiplied
                ' or divided by LBP_RATE_Buy according to Currency_Control.
                sql &= "  And   case Secondary_Currency_Flag  when  '1' Then "
                If Frm_Main.Currency_Control = "Multiply" Then
                    sql &= " (G_Labor_Cost_Price*" & Frm_Main.LBP_RATE_Buy & "*G_Weight_Gold*qty + G_Labor_Cost_Fixed*" & Frm_Main.LBP_RATE_Buy & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Buying & ") "
                Else
                    sql &= " (G_Labor_Cost_Price/" & Frm_Main.LBP_RATE_Buy & "*G_Weight_Gold*qty + G_Labor_Cost_Fixed/" & Frm_Main.LBP_RATE_Buy & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Buying & ") "
                End If
                ' The ELSE, End and BETWEEN sit in one literal that spans several lines. The line
                ' breaks inside it become part of the SQL and act as whitespace between keywords.
                sql &= vbCrLf & "Else" & vbCrLf & "(G_Labor_Cost_Price*G_Weight_Gold*qty + G_Labor_Cost_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Buying & ")
End

BETWEEN '" & (T_Cost_Min.Text.Replace("'", "''")) & "' and '" & (T_Cost_Max.Text.Replace("'", "''")) & "' "
            End If
        End If
        ' Third branch: Purchase Order rows with G_Item_Type 'Bulk', using the same price formulas
        ' as pieces. Union All is joined straight after the last filter, so that fragment has to
        ' end in a space. UNION ALL keeps duplicates, but no row can satisfy two branches, because
        ' their Inventory_Type and G_Item_Type conditions exclude each other.
        sql = sql & "Union All " &
         "Select  Entry_Date, Barcode, Description, Qty, 
        (G_Labor_Cost_Price*G_Weight_Gold + G_Labor_Cost_Fixed)+ (case G_Stock_Type when  '18k' then G_Weight_Gold when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*708/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Buying & ")
         as [Unit Price USD],
        ((G_Labor_Cost_Price*G_Weight_Gold + G_Labor_Cost_Fixed)+ (case G_Stock_Type when  '18k' then G_Weight_Gold when '9K' then G_Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*333/750 when '10K' then G_Weight_Gold*417/750 when '16K' then G_Weight_Gold*667/750 when '17K' then G_Weight_Gold*708/750 when '14K' then G_Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold Else 0 End) * (" & Frm_Main.Silver_925_Buying & ") )
         * " & Frm_Main.LBP_RATE_Buy & " as [Unit Price LBP],
        (G_Labor_Cost_Price*G_Weight_Gold*qty + G_Labor_Cost_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Buying & ")
         as [Total Balance USD],
        ((G_Labor_Cost_Price*G_Weight_Gold*qty + G_Labor_Cost_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Buying & ") )
         * " & Frm_Main.LBP_RATE_Buy & " as [Total Balance LBP]
       From Inventory I Where delete_flag='0'
                   and Inventory_Type in ('Purchase Order') and G_Item_Type = 'Bulk' "

        ' No further Union All follows, so every condition appended from here to the end of the
        ' method belongs to the bulk branch's WHERE clause.
        If CB_Warehouse.Text <> "" Then sql &= " And warehouse='" & CB_Warehouse.Text.Replace("'", "''") & "' "
        If (CB_COLOR.Text <> "") Then
            sql &= " And G_Color='" & (CB_COLOR.Text.Replace("'", "''")) & "' "
        End If
        If (CB_Origin.Text <> "") Then
            sql &= " And  Origin='" & (CB_Origin.Text.Replace("'", "''")) & "' "
        End If
        If (T_Model.Text <> "") Then
            sql &= "  And Model like '%" & (T_Model.Text.Replace("'", "''")) & "%' "
        End If
        If (CB_Other1.Text <> "") Then
            sql &= " And Other1 ='" & (CB_Other1.Text.Replace("'", "''")) & "' "
        End If
        If (CB_Other2.Text <> "") Then
            sql &= " And Other2 ='" & (CB_Other2.Text.Replace("'", "''")) & "' "
        End If
        If (CB_Other3.Text <> "") Then
            sql &= "  And Other3 like '%" & (CB_Other3.Text.Replace("'", "''")) & "%' "
        End If
        If (T_Other4.Text <> "") Then
            sql &= "  And Other4 like '%" & (T_Other4.Text.Replace("'", "''")) & "%' "
        End If
        If (CB_Group.Text <> "") Then
            sql &= " and Item_Group= '" & CB_Group.Text.Replace("'", "''") & "' "
        End If

        If (T_S_REF_NUMBER.Text <> "") Then
            sql &= "  And Barcode = '" & (T_S_REF_NUMBER.Text.Replace("'", "''")) & "' "
        End If

        ' As with pieces, 'Diamond' empties this branch and 'Gold' repeats its own restriction.
        If RB_Inventory_Type_All.Checked = False Then
            If RB_Inventory_Type_Diamond.Checked = True Then
                sql &= " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked Then
                sql &= " and Inventory_Type in ('Purchase Order')"
            End If
        End If

        If (T_S_SIZE.Text <> "") Then
            sql &= " And G_Size='" & (T_S_SIZE.Text.Replace("'", "''")) & "' "
        End If

        ' The bulk price range test is built exactly like the pieces one: a flag CASE with
        ' Multiply or divide conversion, the margin term, and bounds from the price range item.
        If CB_Price_Range.Text <> "" Then
            sql &= " And 
             case Secondary_Currency_Flag  when  '1' Then "
            ' Only labor terms depend on Currency_Control. Metal uses Gold_Selling_18K and silver
            ' uses Silver_925_Selling in both forms.
            If Frm_Main.Currency_Control = "Multiply" Then

                sql &= " ((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
            Else
                sql &= " ((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
            End If
            ' The ELSE formula leaves labor unconverted for rows whose flag is not '1', or is
            ' null.
            sql &= vbCrLf & "Else" & vbCrLf & "((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit)"
            sql &= vbCrLf & "End "
            sql &= " BETWEEN '" & CB_Price_Range.SelectedItem("From_Value").ToString & "' and '" & CB_Price_Range.SelectedItem("To_Value").ToString & "' "
        End If

        ' This branch already requires Purchase Order, so any other inventory type chosen here
        ' returns no bulk rows.
        If (CB_Inventory_Type.Text <> "") Then
            sql &= " And Inventory_Type='" & CB_Inventory_Type.Text.Replace("'", "''") & "' "
        End If

        If (CB_Exclude_Other.Checked = True) Then
            sql &= "   and G_Stock_Type <> 'Other'  "
        End If

        ' Same whole-day date window as the other branches.
        If CB_ALL_DATES.Checked = False Then
            sql &= "  and entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
        End If

        If (CB_Collection.Text <> "") Then
            sql &= " And Collection='" & (CB_Collection.Text.Replace("'", "''")) & "' "
        End If
        ' The branch already requires G_Item_Type 'Bulk', so choosing Piece here returns no bulk
        ' rows. Choosing Bulk, in turn, empties the pieces branch, whose own test requires Piece.
        If (CB_Item_Type.Text <> "") Then
            sql &= " And G_Item_Type='" & (CB_Item_Type.Text.Replace("'", "''")) & "' "
        End If

        If (CT_ID <> "") Then
            sql &= " and CT_ID ='" & (CT_ID.Replace("'", "''")) & "' "
        End If
        If (S_ID <> "") Then
            sql &= " and S_ID ='" & (S_ID.Replace("'", "''")) & "' "
        End If

        ' Currency flag test for bulk rows. It also decides which side of the computed value CASEs
        ' applies to each row.
        If RB_Curr_Sec.Checked Then
            sql &= " and Secondary_Currency_Flag='1' "
        ElseIf RB_Curr_Prim.Checked Then
            sql &= " and Secondary_Currency_Flag='0' "
        End If
        ' A third call to Filter_My_Suppliers prepares the supplier condition appended to the bulk
        ' WHERE clause.
        If CB_Exclude_Filetered_Suppliers.Checked Or (CB_Filter_Suppliers.Checked = True) Then

            Filter_My_Suppliers()
            sql = sql & MySupplierFilter

        End If

        ' Bulk selling range: with the labor option, it tests labor price with no fixed part.
        ' Otherwise it tests the computed selling value against the typed bounds, as for pieces.
        If (T_PRICE_MAX.Text <> "") And (T_PRICE_MIN.Text <> "") Then
            If (CB_Labor_Selling.Checked = True) Then
                sql &= " And G_Labor_Selling_Fixed ='0' AND G_Labor_Selling_Price   BETWEEN '" & (T_PRICE_MIN.Text.Replace("'", "''")) & "' and '" & (T_PRICE_MAX.Text.Replace("'", "''")) & "' "
            Else
                sql &= "  And
             case Secondary_Currency_Flag  when  '1' Then "
                If Frm_Main.Currency_Control = "Multiply" Then


                    sql &= " ((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed*" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "

                Else
                    sql &= " ((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price/" & Frm_Main.LBP_RATE_SELL & "*G_Weight_Gold*qty + G_Labor_Selling_Fixed/" & Frm_Main.LBP_RATE_SELL & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit) "
                End If
                sql &= vbCrLf & "Else" & vbCrLf & "((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )  + (((G_Labor_Selling_Price*G_Weight_Gold*qty + G_Labor_Selling_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Selling_18K & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Selling & ") )*0.01*G_Margin_Profit)"
                sql &= vbCrLf & "End "
                ' Both bounds are quoted literals, so the comparison with the computed number
                ' relies on the database converting them.
                sql &= " BETWEEN '" & (T_PRICE_MIN.Text.Replace("'", "''")) & "' and '" & (T_PRICE_MAX.Text.Replace("'", "''")) & "' "
            End If
        End If
        ' Bulk cost range, built the same way as for pieces. The computed value uses buying rates
        ' and LBP_RATE_Buy, and has no margin term.
        If (T_Cost_Max.Text <> "") And (T_Cost_Min.Text <> "") Then
            If (CB_Labor_Cost.Checked = True) Then
                sql &= " And G_Labor_Cost_Fixed ='0' AND G_Labor_Cost_Price   BETWEEN '" & (T_Cost_Min.Text.Replace("'", "''")) & "' and '" & (T_Cost_Max.Text.Replace("'", "''")) & "' "
            Else
                sql &= "  And   case Secondary_Currency_Flag  when  '1' Then "
                If Frm_Main.Currency_Control = "Multiply" Then
                    sql &= " (G_Labor_Cost_Price*" & Frm_Main.LBP_RATE_Buy & "*G_Weight_Gold*qty + G_Labor_Cost_Fixed*" & Frm_Main.LBP_RATE_Buy & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Buying & ") "
                Else
                    sql &= " (G_Labor_Cost_Price/" & Frm_Main.LBP_RATE_Buy & "*G_Weight_Gold*qty + G_Labor_Cost_Fixed/" & Frm_Main.LBP_RATE_Buy & "*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Buying & ") "
                End If
                ' The ELSE covers rows whose flag is not '1' and matches this branch's Total
                ' Balance USD expression.
                sql &= vbCrLf & "Else" & vbCrLf & "(G_Labor_Cost_Price*G_Weight_Gold*qty + G_Labor_Cost_Fixed*Qty)+ (case G_Stock_Type when  '18k' then G_Weight_Gold*qty when '9K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_9K_Value & "/750 when '8K' then G_Weight_Gold*qty*333/750 when '10K' then G_Weight_Gold*qty*417/750 when '16K' then G_Weight_Gold*qty*667/750 when '17K' then G_Weight_Gold*qty*708/750 when '14K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then G_Weight_Gold*qty*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END)* (" & Frm_Main.Gold_Buying_18K_Real & ") + (case G_Stock_Type when  'Silver' then G_Weight_Gold*qty Else 0 End) * (" & Frm_Main.Silver_925_Buying & ")
End

BETWEEN '" & (T_Cost_Min.Text.Replace("'", "''")) & "' and '" & (T_Cost_Max.Text.Replace("'", "''")) & "' "
            End If
        End If

        ' The description test is the last condition appended. sql then holds the full
        ' three-branch statement with no ORDER BY, so row order is left to the database.
        If (T_Description.Text <> "") Then
            sql &= " and Description like '%" & (T_Description.Text.Replace("'", "''")) & "%' "
        End If

    End Sub

End Class
