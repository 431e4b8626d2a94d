' Handles two actions on the inventory production form: printing a barcode label for the selected
' item, and searching the Inventory table to fill the grid DG. The search builds one SQL string
' from whichever filter controls hold a value. Most filter values go into a parameter list, while
' a few are written straight into the text. Filter_My_Barcodes supplies one of those fragments
' through the shared MyBarcodeFilter field, so it must run before that fragment is appended. After
' loading, grid columns are hidden by position, rows are coloured from the highlight value and an
' 18K weight total is summed.
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports SyriLix.Security
Imports System.Web
Imports System.Drawing.Imaging
Imports System.Security.Cryptography
Imports RestSharp
Imports Seagull.BarTender.Print

Partial Public Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the selection and the quantity, picks one of two label routines by inventory type and
    ''' migration flag, then flags the item in the database. Inv_Id must already be set, and DG must
    ''' have a selected row, because SelectedRows(0) is read directly.
    ''' </summary>
    Public Sub B_Print_Barcode_Click(sender As Object, e As EventArgs) Handles BP_Print_Barcode.Click
        If Inv_Id = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Item Selection is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' Both an empty box and the literal "0" count as zero, while text such as "0.0" passes
        ' straight on. The confirm dialog defaults to No, so pressing Enter cancels the print.
        If T_QTY.Text = "0" Or T_QTY.Text = "" Then
            Select Case Cls_Other_Functions.LocalizedMsgBox("Qty is 0 Are you sure you want to print ?", vbYesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm!")
                Case vbNo
                    Exit Sub
            End Select
        End If

        ' Only Production rows with Migrated_Flag "0" go to Print_Barcode_PRD; Diamond PO, Gold PO
        ' and migrated Production rows all use Print_Barcode.
        If DG("Inventory_Type", DG.SelectedRows(0).Index).Value.ToString = "Production" And Migrated_Flag = "0" Then
            Print_Barcode_PRD()
        Else
            Print_Barcode()
        End If

        ' Sets Highlight to '1' for the item once either print routine has returned; an exception
        ' thrown while printing leaves this update undone.
        sql = " Update Inventory Set highlight='1'  Where Id =@Id"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Id", Inv_Id)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

    End Sub

    ''' <summary>
    ''' Rebuilds the grid on each click. The base query keeps only non-deleted Production, Diamond
    ''' PO and Gold PO items, and each filled filter control appends one AND condition.
    ''' </summary>
    Public Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' Closing first stops the later Open from throwing if the shared connection was left open;
        ' any error from Close is ignored.
        Try
            con.Close()
        Catch


        End Try

        ' Holds the parameters for the filters that use them; they are attached to the command
        ' only after the whole SQL string is built.
        Dim prms As New List(Of SqlParameter)

        sql = " select    ID,Barcode,  Category, Description,QTY,G_Weight_Gold,G_Stock_Type,
                 G_Weight_Gold2,G_Stock_Type2,             
                MD_Carat as [Carat Part1], MD_Stones_Qty as [#Stones Part1], 
                OD_Carat as [Carat Part2], OD_Stones_Qty as [#Stones Part2], 
                CS_Carat as [Carat Part3], CS_Stones_Qty as [#Stones Part3],
                 T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling,Highlight,Fixed_Cost_Price,Fixed_Selling_Price   ,Image_File_Name, Image_File_Directory,G_Loss,G_Loss2,Inventory_Type,Prefix1,Prefix2,Prefix3,
                MD_Carat_Price as [Carat Price Part1],MD_Specs as [Specs Part1],
                OD_Carat_Price as [Carat Price Part2],OD_Specs as [Specs Part1],
                CS_Carat_Price as [Carat Price Part3],CS_Specs as [Specs Part1],
                warehouse, T_Equivalent_Gold_18K,
                T_Equivalent_Silver_952,T_Equivalent_Platinum,Labor_Gram_A,Labor_Gram_B,External_URL,
                External_Ref_Number,G_Size,Show_Catalog,T_Overall_Selling,Collection,Shopify_Post,Shopify_Product_Id,
                T_Total_Diamonds_Stones,  T_Total_Labor,T_Polish, T_Settings, T_Other1, T_Other2,
                Shopify_Variant_ID,Image_DB,Secondary_Currency_Flag, T_Other3, T_Other4,T_Other5,
                T_Other6,T_Other7,G_Color,Remarks,G_Tagged_Weight_Gold,G_Tagged_Weight_Gold2,
                Default_Discount,Dimensions1, Dimensions2, Dimensions3,Inv_ST_MID,Skip_Weight_Calculations,
                T_Profit_Percentage_WS, T_Total_Selling_WS,Appraisal_Details,Appraisal_Remarks,
                Entry_Date,CT_ID,Virtual_Cost_Price, 
                Virtual_Cost_Perecentage,Gold_Ounce,Gold_External_Calculation,Weight_Before_Loss,S_ID,Origin,Location,Brand,Item_Group,
                T_Total_Cost_before_Margin  , T_Total_Cost_Margin_Increase, Other1, Other2, Other3, Other4
                From Inventory    where delete_flag='0'   and ( Inventory_Type ='Production' or Inventory_Type='Diamond PO' or Inventory_Type='Gold PO')  "

        If CB_S_Category.Text <> "" Then
            sql = sql & " and CT_ID=@S_CT_ID "
            ' Filters on the S_CT_ID field rather than on the combo text; if S_CT_ID is Nothing,
            ' an empty string is sent, which matches only rows whose CT_ID is empty.
            prms.Add(New SqlParameter("@S_CT_ID", If(S_CT_ID, "")))
        End If

        If T_Parcel.Text <> "" Then
            sql = sql & " and Barcode in (select barcode from inventory_stone_details where import_barcode=@Parcel1 and delete_flag='0')"
            prms.Add(New SqlParameter("@Parcel1", T_Parcel.Text))
        End If

        ' Both bounds must be filled, or the range is ignored. The subquery sums the carats of
        ' White Diamond stones for each barcode, counting blank carats as 0. For example, stones
        ' of 0.50, blank and 0.25 give 0.75, which falls inside a range of 0.5 to 1 because
        ' BETWEEN includes its ends.
        If T_Diamond_Weight_From.Text <> "" And T_Diamond_Weight_To.Text <> "" Then


            sql = sql & " and Barcode in (SELECT isd.Barcode
                      FROM inventory_stone_details isd
                      WHERE isd.delete_flag = '0'
                        AND isd.Stone_Type = 'White Diamond'
                      GROUP BY isd.Barcode
                      HAVING SUM(CAST(ISNULL(NULLIF(isd.carat, ''), '0') AS FLOAT))  BETWEEN @DiamondFrom AND @DiamondTo)"
            prms.Add(New SqlParameter("@DiamondFrom", T_Diamond_Weight_From.Text))
            prms.Add(New SqlParameter("@DiamondTo", T_Diamond_Weight_To.Text))

        End If
        ' Same sum as above, but over every stone type other than White Diamond, so a piece
        ' holding both kinds is tested against each range separately.
        If T_Non_Diamond_Weight_From.Text <> "" And T_Non_Diamond_Weight_To.Text <> "" Then

            sql = sql & " and Barcode in (SELECT isd.Barcode
                      FROM inventory_stone_details isd
                      WHERE isd.delete_flag = '0'
                        AND isd.Stone_Type <> 'White Diamond'
                      GROUP BY isd.Barcode
                      HAVING SUM(CAST(ISNULL(NULLIF(isd.carat, ''), '0') AS FLOAT))  BETWEEN @NonDiamondFrom AND @NonDiamondTo)"
            prms.Add(New SqlParameter("@NonDiamondFrom", T_Non_Diamond_Weight_From.Text))
            prms.Add(New SqlParameter("@NonDiamondTo", T_Non_Diamond_Weight_To.Text))

        End If


        If T_Parcel.Text <> "" Then
            sql = sql & "and Barcode in (select barcode from inventory_stone_details where import_barcode=@Parcel2 and delete_flag='0')"
            prms.Add(New SqlParameter("@Parcel2", T_Parcel.Text))
        End If


        ' Substring match: the server wraps the text in % on both sides, so any part of the
        ' description matches.
        If T_S_Description.Text <> "" Then
            sql = sql & " and Description Like '%' + @Description + '%' "
            prms.Add(New SqlParameter("@Description", T_S_Description.Text))
        End If

        If CB_S_Collection.Text <> "" Then
            sql = sql & " and Collection = @Collection "
            prms.Add(New SqlParameter("@Collection", CB_S_Collection.Text))
        End If

        If T_Weight.Text <> "" Then
            ' Matches either gold weight within 0.03 of the typed value, so 5 gives the range 4.97
            ' to 5.03. The bounds are written into the SQL as text, and CDbl throws on non-numeric
            ' input, which ends the search before the grid changes.
            sql = sql & " And (G_Weight_Gold2 between '" & CDbl(T_Weight.Text) - 0.03 & "' and '" & CDbl(T_Weight.Text) + 0.03 & "' or  G_Weight_Gold between '" & CDbl(T_Weight.Text) - 0.03 & "' and '" & CDbl(T_Weight.Text) + 0.03 & "') "
        End If

        If T_S_Barcode.Text <> "" Then
            sql = sql & " and Barcode=@Barcode "
            prms.Add(New SqlParameter("@Barcode", T_S_Barcode.Text))
        End If

        ' The two quantity options exclude each other: when the greater-than-zero option is
        ' checked, the less-or-equal option and T_NUM are ignored, and the second option also
        ' needs T_NUM filled.
        If RB_QTY_Greater_Zero.Checked Then
            sql = sql & " and qty >0 "
        ElseIf RB_QTY_Less_1.Checked And T_NUM.Text <> "" Then
            sql = sql & " and qty <=  @Num "
            prms.Add(New SqlParameter("@Num", T_NUM.Text))
        End If

        If CB_Warehouse_Search.Text <> "" Then
            sql = sql & " And warehouse=@Warehouse "
            prms.Add(New SqlParameter("@Warehouse", CB_Warehouse_Search.Text))
        End If

        If T_S_Remarks.Text <> "" Then
            sql = sql & " And Remarks like '%' + @Remarks + '%' "
            prms.Add(New SqlParameter("@Remarks", T_S_Remarks.Text))
        End If

        ' Only the exact texts "Gold PO" and "Diamond PO" select those types; any other non-empty
        ' text narrows the results to Production.
        If CB_Inventory_Type.Text <> "" Then


            If CB_Inventory_Type.Text = "Gold PO" Then
                sql = sql & " And Inventory_Type='Gold PO' "
            ElseIf CB_Inventory_Type.Text = "Diamond PO" Then
                sql = sql & " And Inventory_Type='Diamond PO' "

            Else
                sql = sql & " And Inventory_Type='Production' "

            End If

        End If

        If T_S_SIZE.Text <> "" Then
            sql = sql & " And G_Size=@Size "
            prms.Add(New SqlParameter("@Size", T_S_SIZE.Text))
        End If

        If T_S_PRODUCT_ID.Text <> "" Then
            sql = sql & " and Shopify_Product_Id=@ProductId "
            prms.Add(New SqlParameter("@ProductId", T_S_PRODUCT_ID.Text))
        End If
        If T_S_VARIANT_ID.Text <> "" Then
            sql = sql & " and Shopify_Variant_ID=@VariantId "
            prms.Add(New SqlParameter("@VariantId", T_S_VARIANT_ID.Text))
        End If
        ' Filter_My_Barcodes must run first because it rebuilds MyBarcodeFilter from the catalog
        ' grid; if that grid holds no values, the fragment is empty and no restriction is added.
        If CB_Load_Filetered_Barcodes.Checked = True Then
            Filter_My_Barcodes()
            sql = sql & MyBarcodeFilter
        End If

        If CB_ALL_DATES.Checked = False Then
            ' Covers whole days from the From date to the To date by adding start and end times to
            ' the pickers' display text, which SQL Server must be able to parse as dates.
            sql = sql & "  and entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
        End If


        If T_S_External_Ref_Number.Text <> "" Then
            ' A % in the text switches to a LIKE match with extra wildcards at both ends, so the
            ' typed % also acts as a wildcard; otherwise the match is exact.
            If T_S_External_Ref_Number.Text.Contains("%") Then
                sql = sql & " and External_Ref_Number Like '%' + @ExternalRef + '%' "
            Else
                sql = sql & " and External_Ref_Number =@ExternalRef "
            End If
            prms.Add(New SqlParameter("@ExternalRef", T_S_External_Ref_Number.Text))

        End If

        ' The supplier filter needs both the S_ID field and the supplier combo text, so an S_ID
        ' left over with a cleared combo adds nothing.
        If S_ID <> "" And CB_Supplier.Text <> "" Then
            sql = sql & " and S_ID =@S_ID "
            prms.Add(New SqlParameter("@S_ID", S_ID))
        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddRange(prms.ToArray())
        adp = New SqlDataAdapter(cmd)
        ' A timeout of 360 seconds, set on the same command object the adapter uses, so it applies
        ' to Fill as well.
        cmd.CommandTimeout = 360

        Dim dt As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()


        DG.DataSource = dt
        Cls_Grid_Picture_Column.Add(DG, "Image_DB")
        ' Clears the grid's default selection of the first row, so no item looks chosen until the
        ' user clicks one.
        DG.Rows(0).Selected = False

        ' Columns are addressed by position, so adding or reordering fields in the SELECT list
        ' changes which columns these lines freeze, resize and hide.
        DG.Columns(4).Frozen = True
        DG.Columns(1).Visible = False
        DG.Columns(4).Width = 250
        DG.Columns(5).Width = 50

        ' When Frm_Main.Show_Diamond_PO_Weight_B is "0", columns 8 and 9 are hidden; any other
        ' value leaves them as they are.
        If Frm_Main.Show_Diamond_PO_Weight_B = "0" Then
            DG.Columns(8).Visible = False
            DG.Columns(9).Visible = False

        End If

        DG.Columns("S_ID").Visible = False

        ' The simplified view hides every column from 8 to 76 except 17, 19, 37 and 44, then hides
        ' four more by name.
        If Frm_Main.Simplified_Inventory_View = "1" Then
            DG.Columns(8).Visible = False
            DG.Columns(9).Visible = False
            DG.Columns(10).Visible = False
            DG.Columns(11).Visible = False
            DG.Columns(12).Visible = False
            DG.Columns(13).Visible = False
            DG.Columns(14).Visible = False
            DG.Columns(15).Visible = False
            DG.Columns(16).Visible = False

            DG.Columns(18).Visible = False
            DG.Columns(20).Visible = False
            DG.Columns(21).Visible = False
            DG.Columns(22).Visible = False
            DG.Columns(23).Visible = False
            DG.Columns(24).Visible = False
            DG.Columns(25).Visible = False
            DG.Columns(26).Visible = False
            DG.Columns(27).Visible = False
            DG.Columns(28).Visible = False
            DG.Columns(29).Visible = False
            DG.Columns(30).Visible = False
            DG.Columns(31).Visible = False
            DG.Columns(32).Visible = False
            DG.Columns(33).Visible = False
            DG.Columns(34).Visible = False
            DG.Columns(35).Visible = False

            DG.Columns(36).Visible = False
            DG.Columns(38).Visible = False
            DG.Columns(39).Visible = False
            DG.Columns(40).Visible = False
            DG.Columns(41).Visible = False
            DG.Columns(42).Visible = False
            DG.Columns(43).Visible = False
            DG.Columns(45).Visible = False
            DG.Columns(46).Visible = False
            DG.Columns(47).Visible = False
            DG.Columns(48).Visible = False
            DG.Columns(49).Visible = False
            DG.Columns(50).Visible = False
            DG.Columns(51).Visible = False
            DG.Columns(52).Visible = False
            DG.Columns(53).Visible = False
            DG.Columns(54).Visible = False
            DG.Columns(55).Visible = False
            DG.Columns(56).Visible = False
            DG.Columns(57).Visible = False
            DG.Columns(57).Visible = False
            DG.Columns(58).Visible = False

            DG.Columns(59).Visible = False
            DG.Columns(60).Visible = False
            DG.Columns(61).Visible = False
            DG.Columns(62).Visible = False
            DG.Columns(63).Visible = False
            DG.Columns(64).Visible = False
            DG.Columns(65).Visible = False
            DG.Columns(66).Visible = False
            DG.Columns(67).Visible = False
            DG.Columns(68).Visible = False
            DG.Columns(69).Visible = False
            DG.Columns(70).Visible = False
            DG.Columns(71).Visible = False
            DG.Columns(72).Visible = False
            DG.Columns(73).Visible = False
            DG.Columns(74).Visible = False
            DG.Columns(75).Visible = False
            DG.Columns(76).Visible = False

            DG.Columns("Gold_External_Calculation").Visible = False
            DG.Columns("Weight_Before_Loss").Visible = False

            DG.Columns("T_Total_Cost_before_Margin").Visible = False
            DG.Columns("T_Total_Cost_Margin_Increase").Visible = False


        End If

        Try
            ' The cast fails if Image_DB is not an image column, and the empty Catch then leaves
            ' the layout unchanged.
            CType(DG.Columns("Image_DB"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Zoom
        Catch


        End Try

        '**************************************************color rows depending on value of highlight***********************
        T_Total_Weight.Text = "0"

        ' Walks every row except the last, which is taken to be the new-row placeholder. Rows
        ' whose cell 20 reads "1" turn yellow, and rows whose cell 7 is "18K" add cell 5 times
        ' cell 6 to T_Total_Weight, so 2 times 3.5 adds 7. Any exception, such as an empty cell or
        ' a non-numeric weight, ends the pass at that row: later rows keep their default colours
        ' and the total keeps what was summed so far. With no results, the first read hits the
        ' placeholder and the total stays 0.
        Dim rowIndex As Integer
        Try

            rowIndex = 0
            Do
                If DG(20, rowIndex).Value.ToString.Trim = "1" Then
                    DG.Rows(rowIndex).DefaultCellStyle.BackColor = Color.Yellow
                    DG.Rows(rowIndex).DefaultCellStyle.ForeColor = Color.Black
                End If

                If DG(7, rowIndex).Value.ToString = "18K" Then
                    T_Total_Weight.Text = CDbl(T_Total_Weight.Text) + (CDbl(DG(5, rowIndex).Value.ToString) * CDbl(DG(6, rowIndex).Value.ToString))

                End If
                rowIndex = rowIndex + 1
            Loop Until rowIndex = DG.Rows.Count - 1

        Catch


        End Try

        ' Two rows means one result plus the placeholder, so that result is selected and loaded
        ' through DG_CellContentClick with no sender or event args.
        If DG.RowCount = 2 Then
            DG.Rows(0).Selected = True
            DG_CellContentClick(Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Turns the Barcode and External columns of DG_Catalog_Barcodes into SQL IN lists and stores
    ''' the combined condition in MyBarcodeFilter for B_Search_Click to append. Each value is
    ''' wrapped in single quotes with any inner quotes doubled, and blank cells and the new row are
    ''' skipped.
    ''' </summary>
    Public Sub Filter_My_Barcodes()
        Dim dq As String = ","
        Dim sq As String = "'"
        Dim s0 As String = ""
        For Each row As DataGridViewRow In DG_Catalog_Barcodes.Rows()
            If Not row.IsNewRow Then
                If Not (DG_Catalog_Barcodes.Item("Barcode", row.Index).Value.ToString = "") Then
                    s0 = s0 & sq & DG_Catalog_Barcodes.Item("Barcode", row.Index).Value.ToString.Replace("'", "''") & sq & dq
                End If
            End If
        Next
        If Not s0 = "" Then
            ' Strips the leading quote and the trailing "'," so the quotes added below close the
            ' list: "'A','B'," becomes "A','B", later written as ('A','B').
            s0 = s0.Substring(1, s0.Length - 3)
        End If

        ' Reset here so an earlier search's fragment is not reused when the catalog grid is now
        ' empty.
        MyBarcodeFilter = ""

        Dim Barcode As String
        Dim External_Ref_Number As String
        Barcode = s0
        s0 = ""
        For Each row As DataGridViewRow In DG_Catalog_Barcodes.Rows()
            If Not row.IsNewRow Then
                If Not (DG_Catalog_Barcodes.Item("External", row.Index).Value.ToString = "") Then
                    s0 = s0 & sq & DG_Catalog_Barcodes.Item("External", row.Index).Value.ToString.Replace("'", "''") & sq & dq
                End If
            End If
        Next
        If Not s0 = "" Then
            s0 = s0.Substring(1, s0.Length - 3)
        End If

        External_Ref_Number = s0


        ' The barcode and external-reference lists are joined with OR, so a row matching either
        ' one is kept; when neither list is filled, MyBarcodeFilter stays empty.
        If External_Ref_Number <> "" And Barcode <> "" Then
            MyBarcodeFilter = " and ( Barcode in ( '" & Barcode & "') or External_Ref_Number in ( '" & External_Ref_Number & "')  ) "
        ElseIf External_Ref_Number <> "" Then
            MyBarcodeFilter = " and  External_Ref_Number in ( '" & External_Ref_Number & "')  "
        ElseIf Barcode <> "" Then
            MyBarcodeFilter = " and Barcode in ( '" & Barcode & "')  "
        Else

        End If

    End Sub

End Class
