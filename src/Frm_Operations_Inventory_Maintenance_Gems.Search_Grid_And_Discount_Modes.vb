' Searches the stone inventory, lists the matches in grid DG and loads the selected row into the
' edit fields, together with its category name, supplier details and image. B_Search_Click builds
' a query whose column list depends on Frm_Main.Gems_Maintenance_Automatic_Rapnet and
' Frm_Main.Images_Location, then adds one filter for each search control that is not empty.
' DG_CellContentClick reads the selected row by column name; the scroll buttons move the selection
' by one row and call it again. The form-level con, cmd, adp and sql are shared and overwritten by
' every query, so each handler opens and closes con around its own fill.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Partial Public Class Frm_Operations_Inventory_Maintenance_Gems
    Inherits System.Windows.Forms.Form

    Public Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' Emptying the table before the refill stops rows from an earlier search from building up
        ' in the grid.
        dsresult.Clear()
        Try
            ' Errors are ignored here, so a connection left open by an earlier handler that threw
            ' does not make the Open further down fail.
            con.Close()
        Catch
        End Try

        ' In mode "0" the prices and Discount_Cost come straight from Stones_Inventory. In the
        ' other mode the purchase price per carat is replaced by a matching Gems_Rappaport
        ' CaratPrice when one exists.
        If (Frm_Main.Gems_Maintenance_Automatic_Rapnet = "0") Then
            If Frm_Main.Images_Location = "DB" Then
                ' An empty-string column stands in for the file name, so both branches return the
                ' same number and order of columns for the index-based grid code further down.
                sql = " select   '', Image_File_Directory, "
            Else
                sql = " select   Image_File_Name, Image_File_Directory,  "
            End If

            sql &= " ID,Barcode, Carat, Cut as [Shape], Clarity, Color,FL, Category,
            Description, Stone_Size, Stones_Qty, NoStones_Flag,
            Finish_Cut,Finish_Polish,Finish_Symmetry,Shades,  
            Purchase_Price_Carat, Discount_Cost, Purchase_Price_Carat_After_Discount 
                ,Selling_Price_Carat, Discount_Selling, 
        Selling_Price_Carat_After_Discount, Certificate_Flag, Certificate_Type, Certificate_Number,
            Cachette_Number,S_ID,Warehouse,CT_ID,Collection,
            Secondary_Currency_Flag,Dimension_Length, Dimension_Width,
        Dimension_Depth,Stone_Type,Sell_Stone_Per_Piece,Unit,Remarks,Parcel,
            TD_Percentage, Table_Percentage, Laser,Brand,Item_Group ,Origin,Stone_Treatment

           from Stones_Inventory  where delete_Flag='0'"
        Else
            ' The first select item follows the same image-location rule as the non-join branch,
            ' so the column positions stay the same in both modes.
            sql = " SELECT 
    " & If(Frm_Main.Images_Location = "DB", "''", "Image_File_Name") & ", 
    Image_File_Directory, 
    G.ID, 
    G.Barcode, 
    G.Carat, 
    G.Cut AS [Shape], 
    G.Clarity, 
    G.Color, 
    G.FL, 
    G.Category,
    Description, 
    Stone_Size, 
    Stones_Qty, 
    NoStones_Flag,
    Finish_Cut, 
    Finish_Polish, 
    Finish_Symmetry, 
    Shades,
    COALESCE(GR.CaratPrice, G.Purchase_Price_Carat) AS Purchase_Price_Carat, "
            ' Discount_Cost is recomputed against the effective price. With a price of 1000 and an
            ' after-discount price of 850, it is 100 - 85 = 15.00. When the effective price is 0,
            ' the CASE gives 0, so the discount shows as 100.
            sql &= "ROUND(
        100 - (
            CASE 
                WHEN COALESCE(GR.CaratPrice, G.Purchase_Price_Carat) = 0 THEN 0
                ELSE (Purchase_Price_Carat_After_Discount / COALESCE(GR.CaratPrice, G.Purchase_Price_Carat)) * 100
            END
        ), 2) AS Discount_Cost,"
            ' The LEFT JOIN keeps stones with no matching price row, and COALESCE then falls back
            ' to the stored price. Round cuts match only 'round' rows and every other cut matches
            ' 'pear' rows. A row also needs the carat inside Low_Size..High_Size and the same
            ' color and clarity.
            sql &= " Purchase_Price_Carat_After_Discount, 
    Selling_Price_Carat, 
    Discount_Selling, 
    Selling_Price_Carat_After_Discount, 
    Certificate_Flag, 
    Certificate_Type, 
    Certificate_Number,
    Cachette_Number, 
    S_ID, 
    Warehouse, 
    CT_ID, 
    Collection,
    Secondary_Currency_Flag, 
    Dimension_Length, 
    Dimension_Width,
    Dimension_Depth, 
    Stone_Type, 
    Sell_Stone_Per_Piece, 
    Unit, 
    Remarks, 
    Parcel,
    TD_Percentage, 
    Table_Percentage, 
    Laser,Brand,Item_Group ,Origin,Stone_Treatment
FROM 
    Stones_Inventory G 
LEFT JOIN 
    (SELECT distinct
        Shape, 
        Low_Size, 
        High_Size, 
        Color, 
        Clarity, 
        CaratPrice
     FROM 
        Gems_Rappaport) GR 
    ON (G.Cut = 'round' AND GR.Shape = 'round' OR G.Cut <> 'round' AND GR.Shape = 'pear') 
    AND G.Carat BETWEEN GR.Low_Size AND GR.High_Size
    AND G.Color = GR.Color
    AND G.Clarity = GR.Clarity
WHERE 
    delete_Flag = '0'
 "
        End If


        ' Each filter is added only when its control has text, and the matching parameter is added
        ' under the same test further down. Both lists must change together, because a placeholder
        ' without a parameter makes the query fail.
        If T_S_Ref_Number.Text <> "" Then sql = sql & " and Barcode=@Barcode "
        If CB_S_Category.Text <> "" Then sql = sql & " and CT_ID=@S_CT_ID "
        ' The wildcards are joined inside SQL so the user's text stays a parameter; this matches
        ' any description that contains it.
        If T_S_Description.Text <> "" Then sql = sql & " and Description like '%' + @Description + '%'"
        If CB_S_Warehouse.Text <> "" Then sql = sql & " and warehouse=@Warehouse "
        If T_S_Certificate_Number.Text <> "" Then sql = sql & " and Certificate_Number = @Certificate_Number "
        If CB_S_Collection.Text <> "" Then sql = sql & " and Collection=@Collection "
        If CB_S_Origin.Text <> "" Then sql = sql & " and Origin=@Origin "
        If CB_S_Stone_Treatment.Text <> "" Then sql = sql & " and Stone_Treatment=@Stone_Treatment "
        ' In the join mode Clarity exists in both Stones_Inventory and Gems_Rappaport, so the
        ' filter must name the G alias to avoid an ambiguous column.
        If CB_S_Clarity.Text <> "" Then sql = sql & If(Frm_Main.Gems_Maintenance_Automatic_Rapnet = "0", " and Clarity=@Clarity ", " and G.Clarity=@Clarity ")
        ' The date range applies only when the all-dates box is unchecked.
        If CB_ALL_DATES.Checked = False Then
            sql = sql & "  and entry_date between @Date_From and @Date_To "
        End If
        ' The greater-than-zero option wins. The below-a-number filter applies only when its own
        ' option is chosen and T_NUM has text.
        If RB_QTY_Greater_Zero.Checked = True Then
            sql = sql & " and Carat > 0 "
        ElseIf RB_QTY_Less_1.Checked = True And T_NUM.Text <> "" Then
            sql = sql & " and Carat < @Num "
        End If
        cmd = New SqlCommand(sql, con)
        If T_S_Ref_Number.Text <> "" Then cmd.Parameters.AddWithValue("@Barcode", T_S_Ref_Number.Text)
        ' The category filter sends the stored S_CT_ID, not the combo text, and sends an empty
        ' string if S_CT_ID is Nothing.
        If CB_S_Category.Text <> "" Then cmd.Parameters.AddWithValue("@S_CT_ID", If(S_CT_ID, ""))
        If T_S_Description.Text <> "" Then cmd.Parameters.AddWithValue("@Description", T_S_Description.Text)
        If CB_S_Warehouse.Text <> "" Then cmd.Parameters.AddWithValue("@Warehouse", CB_S_Warehouse.Text)
        If T_S_Certificate_Number.Text <> "" Then cmd.Parameters.AddWithValue("@Certificate_Number", T_S_Certificate_Number.Text)
        If CB_S_Collection.Text <> "" Then cmd.Parameters.AddWithValue("@Collection", CB_S_Collection.Text)
        If CB_S_Origin.Text <> "" Then cmd.Parameters.AddWithValue("@Origin", CB_S_Origin.Text)
        If CB_S_Stone_Treatment.Text <> "" Then cmd.Parameters.AddWithValue("@Stone_Treatment", CB_S_Stone_Treatment.Text)
        If CB_S_Clarity.Text <> "" Then cmd.Parameters.AddWithValue("@Clarity", CB_S_Clarity.Text)
        If CB_ALL_DATES.Checked = False Then
            ' The dates are sent as text with a time added, so the range runs from the first
            ' second of the From day to the last second of the To day.
            cmd.Parameters.AddWithValue("@Date_From", DTP_From.Text & " 00:00:00 AM")
            cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Text & " 11:59:59 PM")
        End If
        ' This test matches the one that added the Carat < @Num filter, so the parameter exists
        ' exactly when the query uses it.
        If RB_QTY_Greater_Zero.Checked = False And RB_QTY_Less_1.Checked = True And T_NUM.Text <> "" Then
            cmd.Parameters.AddWithValue("@Num", T_NUM.Text)
        End If
        adp = New SqlDataAdapter(cmd)
        dsresult.Clear()
        ' The timeout is in seconds.
        cmd.CommandTimeout = 360
        ' Fill leaves a connection that was already open still open, so the explicit Close below
        ' is needed to release it.
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsresult)
        con.Close()
        ' A view of its own each time: Mono's grid does not follow a bound table that is cleared and refilled.
        DG.DataSource = New DataView(dsresult)
        ' Widths and visibility are set by column position, so they depend on the select-list
        ' order and on any columns the grid already defines.
        DG.Columns(0).Width = 100
        DG.Columns(1).Width = 120
        DG.Columns(2).Visible = False
        DG.Columns(3).Visible = False
        DG.Columns(4).Visible = False

        ' With images in the database, the file columns are hidden and the picture appears only in
        ' PB_Gallery1 once a row is selected.
        If Frm_Main.Images_Location = "DB" Then
            DG.Columns(1).Visible = False
            DG.Columns(2).Visible = False
        Else
            ' Each row's image is loaded from the path in column 3 into cell 1. The loop stops
            ' before the last grid row, which the rest of the code treats as the empty new-row
            ' slot. One file that fails to load ends the loop, so the rows after it get no image.
            If dsresult.Rows.Count > 0 Then
                DG.Columns(2).Visible = False
                DG.Columns(1).Visible = True
                Try
                    Dim i As Integer = 0
                    Do
                        Dim V_Image_Directory As String
                        V_Image_Directory = Monture_Directory & DG.Item(3, i).Value.ToString()
                        DG.Rows(i).Cells(1).Value = Image.FromFile(DG.Item(3, i).Value.ToString())
                        DG.Rows(i).Height = 90
                        i = i + 1
                    Loop Until i = DG.Rows.Count - 1
                Catch
                End Try

                ' Stretch makes each loaded image fill its 90-pixel row cell.
                CType(DG.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            End If
        End If
        ' A row count of 2 means a single result plus the trailing new row, so that result is
        ' selected and loaded into the fields at once.
        If DG.RowCount = 2 Then
            DG.Rows(0).Selected = True
            DG_CellContentClick(Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' The view scrolls first, and any error at the edge is ignored. The selection then moves from
    ''' Row_Position to the next row and is reloaded. Past the end, the row index throws and the
    ''' outer Catch leaves the form as it is.
    ''' </summary>
    Private Sub B_Scroll_Down_Click(sender As Object, e As EventArgs) Handles BP_Scroll_Down.Click
        Try
            Try
                DG.FirstDisplayedScrollingRowIndex = DG.FirstDisplayedScrollingRowIndex + 1
            Catch
            End Try

            DG.Rows(Row_Position).Selected = False
            Row_Position = Row_Position + 1
            DG.Rows(Row_Position).Selected = True
            DG_CellContentClick(Nothing, Nothing)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' This mirrors the scroll-down handler, moving the view and the selection one row up.
    ''' </summary>
    Private Sub B_Scroll_Up_Click(sender As Object, e As EventArgs) Handles BP_Scroll_Up.Click
        Try
            Try
                DG.FirstDisplayedScrollingRowIndex = DG.FirstDisplayedScrollingRowIndex - 1
            Catch
            End Try
            DG.Rows(Row_Position).Selected = False
            Row_Position = Row_Position - 1
            DG.Rows(Row_Position).Selected = True
            DG_CellContentClick(Nothing, Nothing)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' This needs at least one selected row, because it reads SelectedRows(0), and other handlers
    ''' call it with Nothing arguments. The trailing new row has no data, so selecting it returns
    ''' early.
    ''' </summary>
    Public Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        If Me.DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If
        Dim dssearchproducttemp As DataTable

        ' The category, description and reference search fields are emptied when a row is loaded.
        S_CT_ID = ""
        CB_S_Category.Text = ""
        T_S_Description.Clear()
        T_S_Ref_Number.Clear()

        If DG("Sell_Stone_Per_Piece", DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
            CB_Sell_By_Piece.Checked = True
        Else
            CB_Sell_By_Piece.Checked = False
        End If
        Inventory_ID = DG("ID", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        T_Ref_Number.Text = DG("Barcode", DG.SelectedRows(0).Index).Value.ToString.Trim()
        CT_ID = DG("CT_ID", DG.SelectedRows(0).Index).Value.ToString.Trim()
        ' The category name is looked up by CT_ID and read back through DG_Temp. With no matching
        ' row, Item(0, 0) throws and CT_ID is reset to empty.
        Try
            sql = " Select Category FROM Setup_Category where ID =@ID    "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", CT_ID)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim ds = New System.Data.DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            con.Close()

            DG_Temp.DataSource = ds
            ' If the name matches a list item, setting the text can raise
            ' CB_Category_SelectedIndexChanged, which looks CT_ID up again from the name.
            CB_Category.Text = DG_Temp.Item(0, 0).Value.ToString
        Catch
            CT_ID = ""
        End Try
        T_Carat.Text = DG("Carat", DG.SelectedRows(0).Index).Value.ToString.Trim()
        ' The carat as loaded is kept apart from T_Carat, whose text the user may change;
        ' Stones_Qty_Original below does the same for the stone count.
        CT_Original = T_Carat.Text
        CB_Cut.Text = DG("Shape", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        CB_Clarity.Text = DG("Clarity", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        CB_Color.Text = DG("Color", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()

        T_Description.Text = DG("Description", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        T_Stone_Size.Text = DG("Stone_Size", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        T_Stones_Count.Text = DG("Stones_Qty", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        Stones_Qty_Original = T_Stones_Count.Text
        CB_FL.Text = DG("FL", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        If DG("NoStones_Flag", Me.DG.SelectedRows(0).Index).Value.ToString.Trim() = "1" Then
            CB_No_Stones.Checked = True
        Else
            CB_No_Stones.Checked = False
        End If
        CB_Finish_Cut.Text = DG("Finish_Cut", DG.SelectedRows(0).Index).Value.ToString.Trim()
        CB_Finish_Polish.Text = DG("Finish_Polish", DG.SelectedRows(0).Index).Value.ToString.Trim()
        CB_Finish_Symmetry.Text = DG("Finish_Symmetry", DG.SelectedRows(0).Index).Value.ToString.Trim()
        CB_Shades.Text = DG("Shades", DG.SelectedRows(0).Index).Value.ToString.Trim()
        T_Purchase_Price_Carat.Text = DG("Purchase_Price_Carat", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        ' In the join mode this is the percentage computed in the query, not the stored
        ' Discount_Cost.
        T_Purchase_Discount.Text = DG("Discount_Cost", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        Pruchase_Price_Carat_After_Discount = DG("Purchase_Price_Carat_After_Discount", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        ' Per-piece stones are totalled by stone count and others by carat, for example 850 × 2.5
        ' carat = 2125. The strings are converted to numbers implicitly, so both texts must be
        ' numeric.
        If DG("Sell_Stone_Per_Piece", Me.DG.SelectedRows(0).Index).Value.ToString.Trim() = "1" Then
            T_Total_Cost_Price_CT.Text = Pruchase_Price_Carat_After_Discount * T_Stones_Count.Text
        Else
            T_Total_Cost_Price_CT.Text = Pruchase_Price_Carat_After_Discount * T_Carat.Text
        End If
        T_Selling_Price_Carat.Text = DG("Selling_Price_Carat", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        T_Selling_Discount.Text = DG("Discount_Selling", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        ' The selling total follows the same per-piece or per-carat rule as the cost total.
        Selling_Price_Carat_After_Discount = DG("Selling_Price_Carat_After_Discount", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        If DG("Sell_Stone_Per_Piece", Me.DG.SelectedRows(0).Index).Value.ToString.Trim() = "1" Then
            T_Total_Selling_Price_CT.Text = Selling_Price_Carat_After_Discount * T_Stones_Count.Text
        Else
            T_Total_Selling_Price_CT.Text = Selling_Price_Carat_After_Discount * T_Carat.Text
        End If
        Certificate_Flag = DG("Certificate_Flag", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        If Certificate_Flag.Trim() = "1" Then
            CB_Certificate.Checked = True
        Else
            CB_Certificate.Checked = False
        End If
        CB_Certificate_Type.Text = DG("Certificate_Type", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        T_Certificate_Number.Text = DG("Certificate_Number", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        T_Cachette_Number.Text = DG("Cachette_Number", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        CB_Warehouse.Text = DG("Warehouse", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        CB_Collection.Text = DG("Collection", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        CB_Origin.Text = DG("Origin", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        CB_Stone_Treatment.Text = DG("Stone_Treatment", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()

        If DG("Secondary_Currency_Flag", Me.DG.SelectedRows(0).Index).Value.ToString.Trim() = "1" Then
            CB_Prices_Secondary_Currency.Checked = True
        Else
            CB_Prices_Secondary_Currency.Checked = False
        End If

        T_DIMENSIONS_LENGTH.Text = DG("Dimension_Length", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        T_DIMENSIONS_WIDTH.Text = DG("Dimension_Width", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        T_DIMENSIONS_DEPTH.Text = DG("Dimension_Depth", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        CB_Unit.Text = DG("Unit", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()

        T_REMARKS.Text = DG("Remarks", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        CB_Brand.Text = DG("Brand", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        CB_Group.Text = DG("Item_Group", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        CB_Stone_Name.Text = DG("Stone_Type", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        If DG("Sell_Stone_Per_Piece", Me.DG.SelectedRows(0).Index).Value.ToString.Trim() = "1" Then
            CB_Sell_By_Piece.Checked = True
        Else
            CB_Sell_By_Piece.Checked = False
        End If

        If DG("Parcel", Me.DG.SelectedRows(0).Index).Value.ToString.Trim() = "1" Then
            CB_Parcel.Checked = True
        Else
            CB_Parcel.Checked = False
        End If

        If DG("Laser", Me.DG.SelectedRows(0).Index).Value.ToString.Trim() = "1" Then
            CB_LASER.Checked = True
        Else
            CB_LASER.Checked = False
        End If
        T_TD_PERCENTAGE.Text = DG("TD_Percentage", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        T_TABLE_PERCENTAGE.Text = DG("Table_Percentage", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()
        S_ID = DG("S_ID", Me.DG.SelectedRows(0).Index).Value.ToString.Trim()

        ' The supplier name and its two balances are read from row 0, columns 0 to 2, of DG_Temp.
        ' This lookup has no Catch, so a missing supplier row throws out of the handler.
        sql = "Select Name,Account_Balance,Account_Balance_Gold from suppliers where id=@ID "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", S_ID)
        adp = New SqlClient.SqlDataAdapter(cmd)
        dssearchproducttemp = New System.Data.DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dssearchproducttemp)
        con.Close()

        DG_Temp.DataSource = dssearchproducttemp
        T_Supplier_Name.Text = DG_Temp.Item(0, 0).Value.ToString
        Supplier_USD = DG_Temp.Item(1, 0).Value.ToString
        Supplier_Gold = DG_Temp.Item(2, 0).Value.ToString
        ' With database images, the bytes in Image_DB are decoded, and New Bitmap makes copies
        ' that stay usable after the stream-backed image is disposed by Using. A null or
        ' unreadable value lands in the Catch and clears the picture.
        If Frm_Main.Images_Location = "DB" Then
            sql = "Select Image_DB from Stones_Inventory where id =@ID"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", Inventory_ID)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dsimagetemp = New System.Data.DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dsimagetemp)
            con.Close()

            Try
                Dim memstreamtemp = New System.IO.MemoryStream(CType(dsimagetemp.Rows(0).Item("Image_DB"), Byte()))
                Using Loaded_Image As Image = System.Drawing.Bitmap.FromStream(memstreamtemp)
                    PB_Gallery1.BackgroundImage = New Bitmap(Loaded_Image)
                    ' Reset the crop rectangle and crop mode
                    originalImage = New Bitmap(Loaded_Image)
                End Using
                ' The crop state is reset so a selection made on the earlier image does not carry
                ' over to this one.
                cropRect = Rectangle.Empty
                isCropMode = False
                ' Redraw the PictureBox control to erase the selection rectangle
                PB_Gallery1.Refresh()
                memstreamtemp.Dispose()
            Catch
                PB_Gallery1.BackgroundImage = Nothing
            End Try
        Else
            ' In file mode the image is loaded from the Image_File_Directory value; File_Name is
            ' only stored. If the load fails, a fixed placeholder file is shown instead.
            File_Name = (DG("Image_File_Name", Me.DG.SelectedRows(0).Index).Value.ToString().Trim())
            Directory = (DG("Image_File_Directory", Me.DG.SelectedRows(0).Index).Value.ToString().Trim())
            Try
                PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            Catch
                PB_Gallery1.BackgroundImage = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            End Try
        End If
        P_Scroll.Visible = True
        ' Row_Position records the loaded row so the scroll buttons move on from it.
        Row_Position = Me.DG.SelectedRows(0).Index
    End Sub
    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub
    ''' <summary>
    ''' Maps the chosen category name back to the ID of a row that is not deleted; with no match,
    ''' Item(0, 0) throws and CT_ID becomes empty.
    ''' </summary>
    Private Sub CB_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Category.SelectedIndexChanged
        Try
            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim ds = New System.Data.DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            con.Close()
            DG_Temp.DataSource = ds
            CT_ID = DG_Temp.Item(0, 0).Value.ToString
        Catch
            CT_ID = ""
        End Try
    End Sub
    ''' <summary>
    ''' Resets the edit fields and the row state held in fields; stone size and Parcel go back to
    ''' "0" rather than empty. If CB_Update_Total_Cost was checked, unchecking it runs its
    ''' CheckedChanged handler, and CalDiscount is then set to 0 here as well.
    ''' </summary>
    Sub Clear_Fields()
        T_Ref_Number.Clear()
        T_Carat.Text = ""
        CB_Category.Text = ""
        CT_ID = ""
        T_Description.Clear()
        CB_Cut.Text = ""
        CB_Clarity.Text = ""
        CB_Color.Text = ""
        T_Stone_Size.Text = "0"
        Parcel = "0"
        T_REMARKS.Clear()
        T_Purchase_Price_Carat.Clear()
        T_Purchase_Discount.Clear()
        CB_Group.Text = ""
        CB_Brand.Text = ""
        T_Total_Cost_Price_CT.Clear()
        T_Selling_Price_Carat.Clear()
        T_Selling_Discount.Clear()
        T_Total_Selling_Price_CT.Clear()
        CB_Parcel.Checked = False
        CB_Sell_By_Piece.Checked = False
        File_Name = ""
        Directory = ""
        Inventory_ID = ""
        T_Stones_Count.Text = ""
        T_Certificate_Number.Clear()
        CB_Certificate.Checked = False
        CB_Certificate_Type.Text = ""
        T_Cachette_Number.Clear()
        CB_FL.Text = ""
        CB_No_Stones.Checked = False
        CB_Finish_Polish.Text = ""
        CB_Finish_Symmetry.Text = ""
        CB_Finish_Cut.Text = ""
        CB_Shades.Text = ""
        CB_Update_Total_Cost.Checked = False
        CalDiscount = 0
        T_DIMENSIONS_DEPTH.Clear()
        T_DIMENSIONS_LENGTH.Clear()
        T_DIMENSIONS_WIDTH.Clear()
        T_Modified_Carat_Weight.Clear()
        T_Modified_Stones_Qty.Clear()
        CB_LASER.Checked = False
        T_TD_PERCENTAGE.Clear()
        T_TABLE_PERCENTAGE.Clear()
        PB_Gallery1.BackgroundImage = Nothing
    End Sub

    ''' <summary>
    ''' The after-discount purchase price is recomputed on every change to the discount text.
    ''' </summary>
    Private Sub T_Purchase_Discount_TextChanged(sender As Object, e As EventArgs) Handles T_Purchase_Discount.TextChanged
        Cal_Purchase_Price_After_Discount()
    End Sub

    ''' <summary>
    ''' Checked, the total cost becomes editable and B_Cal_Discount derives the discount from it.
    ''' Unchecked, the total is read-only again and recomputed from price and discount.
    ''' </summary>
    Private Sub CB_Update_Total_Cost_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Update_Total_Cost.CheckedChanged
        If CB_Update_Total_Cost.Checked = True Then
            B_Cal_Discount.Visible = True
            T_Total_Cost_Price_CT.ReadOnly = False
            CalDiscount = 1
        Else
            B_Cal_Discount.Visible = False
            T_Total_Cost_Price_CT.ReadOnly = True
            CalDiscount = 0
            Cal_Purchase_Price_After_Discount()
        End If
    End Sub

    Private Sub B_Cal_Discount_Click(sender As Object, e As EventArgs) Handles B_Cal_Discount.Click
        If T_Total_Cost_Price_CT.Text <> "" Then
            ' Discount % = (price × carat − total) / (1% of price × carat), rounded to 2 places.
            ' Price 1000, 2 carat, total 1700 gives 300 / 20 = 15, and the per-carat
            ' after-discount price becomes 1000 − 150 = 850. The formula uses carat weight even
            ' for per-piece stones, and setting the discount text also fires
            ' T_Purchase_Discount_TextChanged.
            T_Purchase_Discount.Text = Math.Round(((((T_Purchase_Price_Carat.Text * T_Carat.Text) - T_Total_Cost_Price_CT.Text)) / (0.01 * T_Purchase_Price_Carat.Text * T_Carat.Text)), 2)
            Pruchase_Price_Carat_After_Discount = T_Purchase_Price_Carat.Text - (T_Purchase_Price_Carat.Text * 0.01 * T_Purchase_Discount.Text)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub T_Purchase_Price_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_Purchase_Price_Carat.TextChanged
        Cal_Purchase_Price_After_Discount()
    End Sub

    ''' <summary>
    ''' The audit-log form is opened filtered to the current reference, and its search runs
    ''' directly.
    ''' </summary>
    Private Sub B_History_Click(sender As Object, e As EventArgs) Handles B_History.Click
        Frm_Reports_Gems_Inventory_Audit_Log.T_S_REF_NUMBER.Text = T_Ref_Number.Text
        Frm_Reports_Gems_Inventory_Audit_Log.Show()
        Frm_Reports_Gems_Inventory_Audit_Log.Button1_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' This is the selling-price counterpart of the total-cost toggle, switching SellingDiscount
    ''' and whether T_Total_Selling_Price_CT can be edited.
    ''' </summary>
    Private Sub CB_Update_Total_SELLING_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Update_Total_SELLING.CheckedChanged
        If CB_Update_Total_SELLING.Checked = True Then
            B_Selling_Discount.Visible = True
            T_Total_Selling_Price_CT.ReadOnly = False
            SellingDiscount = 1
        Else
            B_Selling_Discount.Visible = False
            T_Total_Selling_Price_CT.ReadOnly = True
            SellingDiscount = 0
            Cal_Selling_Price_After_Discount()
        End If
    End Sub
End Class
