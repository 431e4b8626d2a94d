' Rebuilds the purchase order detail grid and the order's summary totals each time it is called.
' It clears the total boxes to "0", loads the order's non-deleted detail lines for the current
' PO_ID and Counter into DG, and sets up images and column visibility. It then runs one aggregate
' query per stock type, reads each result through the scratch grid DG_Temp, sets the per-type
' weight box, and adds into the shared labor, quantity and 995-equivalent boxes. Finally it
' rescales the 995 total by the main fund type and converts the labor total into the secondary
' currency. Every query reuses the form's shared con, cmd, adp and sql fields, opening and closing
' con around each fill.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Gold_Silver_PO
    Inherits System.Windows.Forms.Form

    Private Sub Add_Monture_Grid_Parameters()
        ' The order id is passed as the text box's string; SQL Server converts it when comparing
        ' with the PO_ID column.
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        ' When Frm_Main.Counter is Nothing, the If operator supplies an empty string, so the
        ' parameter still carries a string value rather than a null reference.
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
    End Sub

    ''' <summary>
    ''' Assumes T_PO_ID already holds the order id and that con is a usable connection. Only the 18K
    ''' section and the currency step are wrapped in Try blocks. A failure in any later stock-type
    ''' query leaves this method early, so the remaining totals keep partial values and DG.Enabled
    ''' is not set.
    ''' </summary>
    Public Sub Load_Monture_Grid()
        Try
            ' Makes sure con is closed before the first Open below, since opening an already open
            ' connection throws. The empty Catch ignores any failure of the close itself.
            con.Close()
        Catch ex As Exception
        End Try
        ' Totals start at "0" because every section below adds onto the current text. VB's +
        ' between a Double and a String converts the string and adds numerically, so the start
        ' value must be a parseable number.
        T_Total_8K.Text = "0"
        T_Total_10K.Text = "0"
        T_Total_16K.Text = "0"

        T_Total_17K.Text = "0"
        T_Total_14K.Text = "0"
        T_Total_18K.Text = "0"
        T_Total_21K.Text = "0"
        T_Total_22K.Text = "0"
        T_Total_24K.Text = "0"
        T_Total_Silver.Text = "0"
        T_Total_Platinum.Text = "0"
        T_Total_9K.Text = "0"
        T_Total_Platinum.Text = "0"
        ' Labor, 995-equivalent and quantity are shared by every stock-type section, so each
        ' section adds to them instead of replacing them. Resetting them here keeps a repeated
        ' call from doubling the figures.
        T_Total_Labor_Cost_Price.Text = "0"
        T_Total_Weight_Equivalent_995.Text = "0"
        T_Total_Qty.Text = "0"
        ' Column 0 depends on the image mode. It holds the stored image bytes from Image_DB when
        ' images live in the database, and the file name otherwise. Either way it is a single
        ' column, so the positions of the columns after it stay the same.
        If Frm_Main.Images_Location = "DB" Then
            sql = " select   Image_DB, Image_File_Directory, "
        Else
            sql = " select   Image_File_Name, Image_File_Directory,  "
        End If

        ' Only lines of this PO and Counter whose delete_flag is '0' are listed, newest ID first.
        ' Total Labor Fixed is derived per row, for example Qty 3 with a fixed labor of 5 shows
        ' 15.
        sql += " ID,Ref_Number,Weight_Gold as [Weight],
    Loss,Labor_Cost_Price,Labor_Cost_Fixed,Qty,Total_Gold as [Total Weight],Total_Labor,
        qty*Labor_Cost_Fixed as [Total Labor Fixed], Labor_Selling_Price,Labor_Selling_Fixed,
        Margin_Profit, CT_ID, Category, Description,Stock_Type,Color,Size,Item_Type,Existing_Barcode_Flag,Warehouse   from Purchase_Order_Details  where PO_ID=@PO_ID and delete_flag='0' and Counter=@Counter order by ID Desc"
        ' Each query builds a fresh SqlCommand on the shared con, which replaces the previous cmd;
        ' the parameters are added right after for that reason.
        cmd = New SqlCommand(sql, con)
        Add_Monture_Grid_Parameters()
        adp = New SqlDataAdapter(cmd)
        ' The timeout is set after the adapter is created but still applies, because the adapter's
        ' SelectCommand is this same command object.
        cmd.CommandTimeout = 360
        Dim dt As New DataTable
        ' con is opened explicitly so that both calls below run on one open connection.
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        ' Fill leaves a connection in the state it found it, which is open here, so the explicit
        ' Close that follows is what releases it.
        adp.Fill(dt)
        con.Close()
        ' Binding gives DG the columns of dt, so the index-based formatting below follows the
        ' order of the select list.
        DG.DataSource = dt
        ' In database image mode, a picture column for Image_DB is set up through the helper
        ' before any styling. The code below then casts column 2 to an image column, so what the
        ' helper does to column positions matters.
        If Frm_Main.Images_Location = "DB" Then Cls_Grid_Picture_Column.Add(DG, "Image_DB")
        ' Widths and visibility are set by position, not by name. Adding or reordering fields in
        ' the select list, or changing what the picture helper inserts, moves these settings onto
        ' other columns.
        DG.Columns(0).Width = 100
        DG.Columns(1).Width = 120
        DG.Columns(2).Width = 120
        DG.Columns(3).Visible = False
        DG.Columns(4).Visible = False
        DG.Columns(12).Visible = False
        ' Columns 8 and 9 are shown only when Other_Stock_Cost_Label is exactly "1". Any other
        ' value, including an empty one, hides them.
        If Frm_Main.Other_Stock_Cost_Label <> "1" Then
            DG.Columns(8).Visible = False
            DG.Columns(9).Visible = False
        Else
            DG.Columns(8).Visible = True
            DG.Columns(9).Visible = True
        End If

        ' In database mode, column 1 is hidden and column 2 shows the stored image stretched to
        ' the cell. In file mode, column 2 is hidden and column 1 receives images read from disk.
        If Frm_Main.Images_Location = "DB" Then
            DG.Columns(1).Visible = False
            CType(DG.Columns(2), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            DG.Columns(2).Visible = True
        Else
            DG.Columns(2).Visible = False
            ' The main form's directory is copied into this form's PO_Directory field before the
            ' rows are walked.
            PO_Directory = Frm_Main.PO_Directory
            Try
                ' Starts at row 0 and reads each row's column 3 text as a file path, placing the
                ' loaded image into column 1 of that row. The loop stops when x reaches Rows.Count
                ' - 1. Any exception, such as a missing file, ends it silently and leaves the
                ' later rows without images.
                Dim x As Integer = 0
                Do
                    Dim path As String = PO_Directory & DG.Item(3, x).Value.ToString
                    DG.Rows(x).Cells(1).Value = Image.FromFile(DG.Item(3, x).Value.ToString)
                    x += 1
                Loop While x <> DG.Rows.Count - 1

            Catch ex As Exception
            End Try

            ' Column 1 gets stretch layout after the loop whether or not any image loaded; the
            ' cast requires column 1 to be a DataGridViewImageColumn.
            CType(DG.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        End If

        ' Load Gold 18K

        Try
            ' For Piece lines, labor is price × Weight_Gold × Qty plus fixed × Qty, and weight is
            ' Total_Gold plus Loss percent of it. For example, Total_Gold 10 with Loss 2 gives 10
            ' + 10×0.01×2 = 10.2. The third column scales that weight by Stock_Type_18K_Value/995.
            ' That value is concatenated into the SQL text, so it must render as a valid SQL
            ' number.
            sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) )," & _
                "Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*" & Frm_Main.Stock_Type_18K_Value & "/995)," & _
                "Sum(Qty) from purchase_Order_Details where PO_ID=@PO_ID " & _
                "and delete_flag='0' and Counter=@Counter and stock_type='18K'  and Item_Type='Piece' "
            cmd = New SqlCommand(sql, con)
            Add_Monture_Grid_Parameters()
            adp = New SqlDataAdapter(cmd)
            Dim dt18Piece As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt18Piece)
            con.Close()
            ' An aggregate without GROUP BY returns one row even when nothing matches, holding
            ' NULL sums. Read through DG_Temp these become DBNull, whose ToString is "", and the
            ' guards below test for that before converting.
            DG_Temp.DataSource = dt18Piece

            ' Labor is rounded to 2 places and added to the running total. The 18K weight is
            ' assigned rather than added because this is the first contribution to T_Total_18K.
            If Not DG_Temp.Item(0, 0).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 0).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
            If Not DG_Temp.Item(1, 0).Value.ToString = "" Then T_Total_18K.Text = Math.Round(CDbl(DG_Temp.Item(1, 0).Value.ToString), 3)
            If Not DG_Temp.Item(2, 0).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 0).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
            ' CInt converts the summed quantity, so a fractional sum would be rounded to a whole
            ' number before it is added.
            If Not DG_Temp.Item(3, 0).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        Catch ex As Exception
        End Try

        ' For Bulk lines, labor multiplies price by Weight_Gold without Qty but keeps fixed × Qty,
        ' and the weight sums Weight_Gold plus loss instead of Total_Gold. Its own Try means an
        ' 18K failure skips only this part.
        Try
            sql = " Select sum((Labor_Cost_Price*Weight_Gold)+(Labor_Cost_Fixed*QTY) )," & _
            "Sum(Weight_Gold+Weight_Gold*0.01*Loss),(Sum(Weight_Gold+Weight_Gold*0.01*Loss)*" & Frm_Main.Stock_Type_18K_Value & "/995),Sum(Qty) " & _
            "from purchase_Order_Details where PO_ID=@PO_ID and delete_flag='0' and Counter=@Counter " & _
            "and stock_type='18K' and Item_Type='Bulk'  "
            cmd = New SqlCommand(sql, con)
            Add_Monture_Grid_Parameters()
            adp = New SqlDataAdapter(cmd)
            Dim dt18Bulk As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt18Bulk)
            con.Close()
            DG_Temp.DataSource = dt18Bulk

            If Not DG_Temp.Item(0, 0).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 0).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
            ' Bulk weight is added to whatever the Piece step left, which is the reset "0" when
            ' the Piece sum was NULL.
            If Not DG_Temp.Item(1, 0).Value.ToString = "" Then T_Total_18K.Text = Math.Round(CDbl(DG_Temp.Item(1, 0).Value.ToString), 3) + T_Total_18K.Text
            If Not DG_Temp.Item(2, 0).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 0).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
            If Not DG_Temp.Item(3, 0).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        Catch ex As Exception
        End Try

        ' Load Gold 14K

        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) )," & _
                "Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*" & Frm_Main.Stock_Type_14K_Value & "/995),Sum(Qty)" & _
                " from purchase_Order_Details where PO_ID=@PO_ID" & _
                " and delete_flag='0' and Counter=@Counter and stock_type='14K' and Item_Type='Piece' " & _
                " Union All Select sum((Labor_Cost_Price*Weight_Gold)+(Labor_Cost_Fixed*Qty) )," & _
                "Sum(Weight_Gold+Weight_Gold*0.01*Loss),(Sum(Weight_Gold+Weight_Gold*0.01*Loss)*" & Frm_Main.Stock_Type_14K_Value & "/995),Sum(Qty)" & _
                " from purchase_Order_Details where PO_ID=@PO_ID and delete_flag='0' and Counter=@Counter and stock_type='14K'" & _
                " and Item_Type='Bulk' "
        ' The 14K query joins the Piece and Bulk sums with UNION ALL, so its result has exactly
        ' two rows: row 0 for Piece and row 1 for Bulk, either of which may hold NULLs.
        ' Item(column, row) reads them; for example, Item(2, 1) is the Bulk 995 equivalent.
        cmd = New SqlCommand(sql, con)
        Add_Monture_Grid_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt14K As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt14K)
        con.Close()
        DG_Temp.DataSource = dt14K
        ' Both rows' labor go into the shared total. For the per-type weight, row 0 is assigned
        ' and row 1 is added, so an order with only Bulk lines still sums onto the reset "0".
        If Not DG_Temp.Item(0, 0).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 0).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        If Not DG_Temp.Item(0, 1).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 1).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        If Not DG_Temp.Item(1, 0).Value.ToString = "" Then T_Total_14K.Text = Math.Round(CDbl(DG_Temp.Item(1, 0).Value.ToString), 3)
        If Not DG_Temp.Item(1, 1).Value.ToString = "" Then T_Total_14K.Text = Math.Round(CDbl(DG_Temp.Item(1, 1).Value.ToString), 3) + T_Total_14K.Text
        ' The 995-equivalent of each row is rounded to 3 places before being added, so the shared
        ' total is a sum of rounded parts.
        If Not DG_Temp.Item(2, 0).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 0).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
        If Not DG_Temp.Item(2, 1).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 1).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
        If Not DG_Temp.Item(3, 0).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        If Not DG_Temp.Item(3, 1).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)


        ' Load Gold 9K

        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) )," & _
            "Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*" & Frm_Main.Stock_Type_9K_Value & "/995),Sum(Qty)" & _
            " from purchase_Order_Details where PO_ID=@PO_ID " & _
            "and delete_flag='0' and stock_type='9K' and Item_Type='Piece' " & _
            " Union All Select sum((Labor_Cost_Price*Weight_Gold)+(Labor_Cost_Fixed*Qty) )," & _
            "Sum(Weight_Gold+Weight_Gold*0.01*Loss),(Sum(Weight_Gold+Weight_Gold*0.01*Loss)*" & Frm_Main.Stock_Type_9K_Value & "/995),Sum(Qty)" & _
            " from purchase_Order_Details where PO_ID=@PO_ID " & _
            "and delete_flag='0' and Counter=@Counter and stock_type='9K'" & _
            " and Item_Type='Bulk' "
        ' The 9K result uses the same two-row layout, with the weight scaled by
        ' Stock_Type_9K_Value/995.
        cmd = New SqlCommand(sql, con)
        Add_Monture_Grid_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt9K As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt9K)
        con.Close()
        DG_Temp.DataSource = dt9K
        If Not DG_Temp.Item(0, 0).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 0).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        If Not DG_Temp.Item(0, 1).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 1).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        ' Row 0 sets T_Total_9K and row 1 adds to it, matching the 14K pattern.
        If Not DG_Temp.Item(1, 0).Value.ToString = "" Then T_Total_9K.Text = Math.Round(CDbl(DG_Temp.Item(1, 0).Value.ToString), 3)
        If Not DG_Temp.Item(1, 1).Value.ToString = "" Then T_Total_9K.Text = Math.Round(CDbl(DG_Temp.Item(1, 1).Value.ToString), 3) + T_Total_9K.Text
        If Not DG_Temp.Item(2, 0).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 0).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
        If Not DG_Temp.Item(2, 1).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 1).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
        If Not DG_Temp.Item(3, 0).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        If Not DG_Temp.Item(3, 1).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)


        ' Load Gold 21K

        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) )," & _
            "Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*" & Frm_Main.Stock_Type_21K_Value & "/995),Sum(Qty)" & _
            " from purchase_Order_Details where PO_ID=@PO_ID" & _
            " and delete_flag='0' and Counter=@Counter and stock_type='21K' and Item_Type='Piece' " & _
            " Union All Select sum((Labor_Cost_Price*Weight_Gold)+(Labor_Cost_Fixed*Qty) )," & _
            "Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*" & Frm_Main.Stock_Type_21K_Value & "/995),Sum(Qty) " & _
            "from purchase_Order_Details where PO_ID=@PO_ID " & _
            "and delete_flag='0' and Counter=@Counter and stock_type='21K'" & _
            " and Item_Type='Bulk' "
        ' The 21K result has the same two-row layout, with its weight scaled by
        ' Stock_Type_21K_Value/995.
        cmd = New SqlCommand(sql, con)
        Add_Monture_Grid_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt21K As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt21K)
        con.Close()
        DG_Temp.DataSource = dt21K
        If Not DG_Temp.Item(0, 0).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 0).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        If Not DG_Temp.Item(0, 1).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 1).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        ' T_Total_21K is assigned from the Piece row and then increased by the Bulk row.
        If Not DG_Temp.Item(1, 0).Value.ToString = "" Then T_Total_21K.Text = Math.Round(CDbl(DG_Temp.Item(1, 0).Value.ToString), 3)
        If Not DG_Temp.Item(1, 1).Value.ToString = "" Then T_Total_21K.Text = Math.Round(CDbl(DG_Temp.Item(1, 1).Value.ToString), 3) + T_Total_21K.Text
        If Not DG_Temp.Item(2, 0).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 0).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
        If Not DG_Temp.Item(2, 1).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 1).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
        If Not DG_Temp.Item(3, 0).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        If Not DG_Temp.Item(3, 1).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)

        ' Load Gold 22K 

        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) )," & _
            "Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*" & Frm_Main.Stock_Type_21K_Value & "/995),Sum(Qty)" & _
            " from purchase_Order_Details where PO_ID=@PO_ID" & _
            " and delete_flag='0' and Counter=@Counter and stock_type='22K' and Item_Type='Piece' Union All Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) )," & _
            "Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*" & Frm_Main.Stock_Type_21K_Value & "/995),Sum(Qty)" & _
            " from purchase_Order_Details where PO_ID=@PO_ID " & _
            "and delete_flag='0' and Counter=@Counter and stock_type='22K' and Item_Type='Bulk' "
        ' The 22K result again yields a Piece row and a Bulk row, read by the same column and row
        ' indices.
        cmd = New SqlCommand(sql, con)
        Add_Monture_Grid_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt22K As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt22K)
        con.Close()
        DG_Temp.DataSource = dt22K
        If Not DG_Temp.Item(0, 0).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 0).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        If Not DG_Temp.Item(0, 1).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 1).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        ' T_Total_22K follows the assign-then-add order, so a NULL Piece row leaves the reset "0"
        ' for the Bulk row to add to.
        If Not DG_Temp.Item(1, 0).Value.ToString = "" Then T_Total_22K.Text = Math.Round(CDbl(DG_Temp.Item(1, 0).Value.ToString), 3)
        If Not DG_Temp.Item(1, 1).Value.ToString = "" Then T_Total_22K.Text = Math.Round(CDbl(DG_Temp.Item(1, 1).Value.ToString), 3) + T_Total_22K.Text
        If Not DG_Temp.Item(2, 0).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 0).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
        If Not DG_Temp.Item(2, 1).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 1).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
        If Not DG_Temp.Item(3, 0).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        If Not DG_Temp.Item(3, 1).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)

        ' Load Gold 24K

        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) )," & _
            "Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*" & Frm_Main.Stock_Type_24K_Value & "/995),Sum(Qty)" & _
            " from purchase_Order_Details where PO_ID=@PO_ID " & _
            "and delete_flag='0' and Counter=@Counter and stock_type='24K' and Item_Type='Piece' " & _
            "Union All Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) )," & _
            "Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*" & Frm_Main.Stock_Type_24K_Value & "/995),Sum(Qty)" & _
            " from purchase_Order_Details where PO_ID=@PO_ID " & _
            "and delete_flag='0' and Counter=@Counter and stock_type='24K' and Item_Type = 'Bulk' "
        ' The 24K result has a Piece row and a Bulk row, with the weight scaled by
        ' Stock_Type_24K_Value/995.
        cmd = New SqlCommand(sql, con)
        Add_Monture_Grid_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt24K As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt24K)
        con.Close()
        DG_Temp.DataSource = dt24K
        If Not DG_Temp.Item(0, 0).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 0).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        If Not DG_Temp.Item(0, 1).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 1).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        ' T_Total_24K is assigned from row 0 and increased by row 1; labor, 995 and quantity keep
        ' accumulating across all sections.
        If Not DG_Temp.Item(1, 0).Value.ToString = "" Then T_Total_24K.Text = Math.Round(CDbl(DG_Temp.Item(1, 0).Value.ToString), 3)
        If Not DG_Temp.Item(1, 1).Value.ToString = "" Then T_Total_24K.Text = Math.Round(CDbl(DG_Temp.Item(1, 1).Value.ToString), 3) + T_Total_24K.Text
        If Not DG_Temp.Item(2, 0).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 0).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
        If Not DG_Temp.Item(2, 1).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 1).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
        If Not DG_Temp.Item(3, 0).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        If Not DG_Temp.Item(3, 1).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)

        ' Load Gold 16K

        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) )," & _
            "Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*667/995),Sum(Qty)" & _
            " from purchase_Order_Details where PO_ID=@PO_ID " & _
            "and delete_flag='0' and stock_type='16K' and Item_Type='Piece' " & _
            " Union All Select sum((Labor_Cost_Price*Weight_Gold)+(Labor_Cost_Fixed*Qty) )," & _
            "Sum(Weight_Gold+Weight_Gold*0.01*Loss),(Sum(Weight_Gold+Weight_Gold*0.01*Loss)*667/995),Sum(Qty)" & _
            " from purchase_Order_Details where PO_ID=@PO_ID " & _
            "and delete_flag='0' and Counter=@Counter and stock_type='16K' and Item_Type='Bulk' "
        ' The 16K scale factor is the literal 667/995 rather than a main-form setting. A weight of
        ' 10.2 gives 10.2×667/995 ≈ 6.838.
        cmd = New SqlCommand(sql, con)
        Add_Monture_Grid_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt16K As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt16K)
        con.Close()
        DG_Temp.DataSource = dt16K
        If Not DG_Temp.Item(0, 0).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 0).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        If Not DG_Temp.Item(0, 1).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 1).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        ' The weight is rounded to 3 places, so the 10.2 example shows as 10.2 in T_Total_16K and
        ' adds 6.838 to the 995 total.
        If Not DG_Temp.Item(1, 0).Value.ToString = "" Then T_Total_16K.Text = Math.Round(CDbl(DG_Temp.Item(1, 0).Value.ToString), 3)
        If Not DG_Temp.Item(1, 1).Value.ToString = "" Then T_Total_16K.Text = Math.Round(CDbl(DG_Temp.Item(1, 1).Value.ToString), 3) + T_Total_16K.Text
        If Not DG_Temp.Item(2, 0).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 0).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
        If Not DG_Temp.Item(2, 1).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 1).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
        If Not DG_Temp.Item(3, 0).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        If Not DG_Temp.Item(3, 1).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)

        ' Load Gold 8K

        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) )," & _
            "Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*334/995),Sum(Qty)" & _
            " from purchase_Order_Details where PO_ID=@PO_ID " & _
            "and delete_flag='0' and stock_type='8K' and Item_Type='Piece' " & _
            " Union All Select sum((Labor_Cost_Price*Weight_Gold)+(Labor_Cost_Fixed*Qty) )," & _
            "Sum(Weight_Gold+Weight_Gold*0.01*Loss),(Sum(Weight_Gold+Weight_Gold*0.01*Loss)*334/995),Sum(Qty)" & _
            " from purchase_Order_Details where PO_ID=@PO_ID " & _
            "and delete_flag='0' and Counter=@Counter and stock_type='8K' and Item_Type='Bulk' "
        ' The 8K scale factor is the literal 334/995, so a weight of 10.2 contributes 10.2×334/995
        ' ≈ 3.424 to the 995 total.
        cmd = New SqlCommand(sql, con)
        Add_Monture_Grid_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt8K As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt8K)
        con.Close()
        DG_Temp.DataSource = dt8K
        If Not DG_Temp.Item(0, 0).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 0).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        If Not DG_Temp.Item(0, 1).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 1).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text

        ' T_Total_8K is assigned from the Piece row, then the Bulk row is added to it.
        If Not DG_Temp.Item(1, 0).Value.ToString = "" Then T_Total_8K.Text = Math.Round(CDbl(DG_Temp.Item(1, 0).Value.ToString), 3)
        If Not DG_Temp.Item(1, 1).Value.ToString = "" Then T_Total_8K.Text = Math.Round(CDbl(DG_Temp.Item(1, 1).Value.ToString), 3) + T_Total_8K.Text
        If Not DG_Temp.Item(2, 0).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 0).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
        If Not DG_Temp.Item(2, 1).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 1).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
        If Not DG_Temp.Item(3, 0).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        If Not DG_Temp.Item(3, 1).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)

        ' Load Gold 10K

        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) )," & _
            "Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*417/995),Sum(Qty)" & _
            " from purchase_Order_Details where PO_ID=@PO_ID " & _
            "and delete_flag='0' and stock_type='10K' and Item_Type='Piece' " & _
            " Union All Select sum((Labor_Cost_Price*Weight_Gold)+(Labor_Cost_Fixed*Qty) )," & _
            "Sum(Weight_Gold+Weight_Gold*0.01*Loss),(Sum(Weight_Gold+Weight_Gold*0.01*Loss)*417/995),Sum(Qty)" & _
            " from purchase_Order_Details where PO_ID=@PO_ID " & _
            "and delete_flag='0' and Counter=@Counter and stock_type='10K' and Item_Type='Bulk' "
        ' The 10K scale factor is the literal 417/995, so a weight of 10.2 contributes about 4.275
        ' to the 995 total.
        cmd = New SqlCommand(sql, con)
        Add_Monture_Grid_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt10K As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt10K)
        con.Close()
        DG_Temp.DataSource = dt10K
        If Not DG_Temp.Item(0, 0).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 0).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        If Not DG_Temp.Item(0, 1).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 1).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        ' Same assign-then-add order for T_Total_10K.
        If Not DG_Temp.Item(1, 0).Value.ToString = "" Then T_Total_10K.Text = Math.Round(CDbl(DG_Temp.Item(1, 0).Value.ToString), 3)
        If Not DG_Temp.Item(1, 1).Value.ToString = "" Then T_Total_10K.Text = Math.Round(CDbl(DG_Temp.Item(1, 1).Value.ToString), 3) + T_Total_10K.Text
        If Not DG_Temp.Item(2, 0).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 0).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
        If Not DG_Temp.Item(2, 1).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 1).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
        If Not DG_Temp.Item(3, 0).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        If Not DG_Temp.Item(3, 1).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)

        ' Load Gold 17K

        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) )," & _
            "Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*708/995),Sum(Qty)" & _
            " from purchase_Order_Details where PO_ID=@PO_ID " & _
            "and delete_flag='0' and stock_type='17K' and Item_Type='Piece' " & _
            " Union All Select sum((Labor_Cost_Price*Weight_Gold)+(Labor_Cost_Fixed*Qty) )," & _
            "Sum(Weight_Gold+Weight_Gold*0.01*Loss),(Sum(Weight_Gold+Weight_Gold*0.01*Loss)*708/995),Sum(Qty)" & _
            " from purchase_Order_Details where PO_ID=@PO_ID " & _
            "and delete_flag='0' and Counter=@Counter and stock_type='17K' and Item_Type='Bulk' "
        ' The 17K scale factor is the literal 708/995, so a weight of 10.2 contributes about 7.258
        ' to the 995 total.
        cmd = New SqlCommand(sql, con)
        Add_Monture_Grid_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt17K As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt17K)
        con.Close()
        DG_Temp.DataSource = dt17K
        If Not DG_Temp.Item(0, 0).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 0).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        If Not DG_Temp.Item(0, 1).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 1).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        ' Same assign-then-add order for T_Total_17K.
        If Not DG_Temp.Item(1, 0).Value.ToString = "" Then T_Total_17K.Text = Math.Round(CDbl(DG_Temp.Item(1, 0).Value.ToString), 3)
        If Not DG_Temp.Item(1, 1).Value.ToString = "" Then T_Total_17K.Text = Math.Round(CDbl(DG_Temp.Item(1, 1).Value.ToString), 3) + T_Total_17K.Text
        If Not DG_Temp.Item(2, 0).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 0).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
        If Not DG_Temp.Item(2, 1).Value.ToString = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(CDbl(DG_Temp.Item(2, 1).Value.ToString), 3) + T_Total_Weight_Equivalent_995.Text
        If Not DG_Temp.Item(3, 0).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        If Not DG_Temp.Item(3, 1).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)

        'Load Silver

        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) )," &
         "Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*" & Frm_Main.Silver_925_Buying & "),Sum(Qty)" &
         " from purchase_Order_Details where PO_ID=@PO_ID and delete_flag='0' and Counter=@Counter and stock_type='Silver' and Item_Type='Piece' " &
         "Union all Select sum((Labor_Cost_Price*Weight_Gold)+(Labor_Cost_Fixed*Qty) )," &
         "Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*" & Frm_Main.Silver_925_Buying & "),Sum(Qty) " &
         "from purchase_Order_Details where PO_ID=@PO_ID and delete_flag='0' and Counter=@Counter and stock_type='Silver' " &
         " and Item_Type='Bulk'"
        ' The silver query multiplies the weight by Silver_925_Buying, with no /995 step. Its
        ' third column is therefore a value in the pricing unit rather than a weight.
        cmd = New SqlCommand(sql, con)
        Add_Monture_Grid_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dtSilver As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtSilver)
        con.Close()
        DG_Temp.DataSource = dtSilver
        ' Silver weight goes to T_Total_Silver. Column 2, the weight times Silver_925_Buying, is
        ' added to the labor total rounded to 3 places, and nothing from silver reaches the 995
        ' total.
        If Not DG_Temp.Item(1, 0).Value.ToString = "" Then T_Total_Silver.Text = Math.Round(CDbl(DG_Temp.Item(1, 0).Value.ToString), 3)
        If Not DG_Temp.Item(1, 1).Value.ToString = "" Then T_Total_Silver.Text = Math.Round(CDbl(DG_Temp.Item(1, 1).Value.ToString), 3) + T_Total_Silver.Text
        If Not DG_Temp.Item(2, 0).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(2, 0).Value.ToString), 3) + T_Total_Labor_Cost_Price.Text
        If Not DG_Temp.Item(2, 1).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(2, 1).Value.ToString), 3) + T_Total_Labor_Cost_Price.Text

        ' Silver labor from column 0 is then added to that same cost total, rounded to 2 places as
        ' in the gold sections.
        If Not DG_Temp.Item(0, 0).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 0).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        If Not DG_Temp.Item(0, 1).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 1).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        If Not DG_Temp.Item(3, 0).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        If Not DG_Temp.Item(3, 1).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)


        ' Load Platinum

        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) )," & _
            "Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*" & Frm_Main.Platinum_Buying & ")," &
            "Sum(Qty) from purchase_Order_Details where PO_ID=@PO_ID " &
            "and delete_flag='0' and stock_type='Platinum' and Item_Type='Piece' " &
            "Union all Select sum((Labor_Cost_Price*Weight_Gold)+(Labor_Cost_Fixed*Qty) ),Sum(Total_Gold+Total_Gold*0.01*Loss)," &
            "(Sum(Total_Gold+Total_Gold*0.01*Loss)*" & Frm_Main.Platinum_Buying & "),Sum(Qty) from purchase_Order_Details " &
            "where PO_ID=@PO_ID and delete_flag='0' and Counter=@Counter and stock_type='Platinum' " &
            " and Item_Type='Bulk'"
        ' The platinum query mirrors silver, with the weight multiplied by Platinum_Buying and no
        ' /995 step.
        cmd = New SqlCommand(sql, con)
        Add_Monture_Grid_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dtPlatinum As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtPlatinum)
        con.Close()
        DG_Temp.DataSource = dtPlatinum
        ' Platinum weight fills T_Total_Platinum, and its priced value from column 2 joins the
        ' labor total rather than the 995 total.
        If Not DG_Temp.Item(1, 0).Value.ToString = "" Then T_Total_Platinum.Text = Math.Round(CDbl(DG_Temp.Item(1, 0).Value.ToString), 3)
        If Not DG_Temp.Item(1, 1).Value.ToString = "" Then T_Total_Platinum.Text = Math.Round(CDbl(DG_Temp.Item(1, 1).Value.ToString), 3) + T_Total_Platinum.Text
        If Not DG_Temp.Item(2, 0).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(2, 0).Value.ToString), 3) + T_Total_Labor_Cost_Price.Text
        If Not DG_Temp.Item(2, 1).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(2, 1).Value.ToString), 3) + T_Total_Labor_Cost_Price.Text

        ' Platinum labor is added after its priced value; the order does not change the sum.
        If Not DG_Temp.Item(0, 0).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 0).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text
        If Not DG_Temp.Item(0, 1).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 1).Value.ToString), 2) + T_Total_Labor_Cost_Price.Text

        ' Platinum quantities join the shared quantity total like every other section.
        If Not DG_Temp.Item(3, 0).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        If Not DG_Temp.Item(3, 1).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)

        ' Load Others

        sql = "Select sum(Labor_Cost_Fixed*Qty) ,Sum(Qty) from purchase_Order_Details where PO_ID=@PO_ID" &
            " and delete_flag='0' and Counter=@Counter and stock_type='Other' "
        ' The Other query has no UNION, so only row 0 exists. Its column 0 is fixed labor × Qty
        ' and its column 1 is the quantity; no weight is summed for this type.
        cmd = New SqlCommand(sql, con)
        Add_Monture_Grid_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dtOthor As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtOthor)
        con.Close()
        DG_Temp.DataSource = dtOthor
        If Not DG_Temp.Item(1, 0).Value.ToString = "" Then T_Total_Qty.Text = CInt(DG_Temp.Item(1, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        ' This is the last addition to the totals. Next, when Main_Gold_Fund_Type is non-empty,
        ' the 995 total is rescaled by 995 divided by that setting; for example, 6.838 with a
        ' setting of 1000 becomes 6.804.
        If Not DG_Temp.Item(0, 0).Value.ToString = "" Then T_Total_Labor_Cost_Price.Text = Math.Round(CDbl(DG_Temp.Item(0, 0).Value.ToString), 3) + T_Total_Labor_Cost_Price.Text

        'T Total_Weight_Equivalent_995

        If Not Frm_Main.Main_Gold_Fund_Type = "" Then T_Total_Weight_Equivalent_995.Text = Math.Round(T_Total_Weight_Equivalent_995.Text * 995 / Frm_Main.Main_Gold_Fund_Type, 3)

        ' Any conversion failure inside this block is swallowed and leaves
        ' T_Equivalent_Cost_Secondary_Currency with its previous text.
        Try

            ' Only the exact text "0" takes the zero shortcut; any other labor total is converted.
            If Not T_Total_Labor_Cost_Price.Text = "0" Then
                ' And binds tighter than Or, so the code multiplies when the setting is Multiply
                ' with Primary, or Divide with Secondary, and divides in every other case. For
                ' example, labor 120 at rate 1.5 gives 180 when multiplying and 80 when dividing.
                If Frm_Main.Currency_Control = "Multiply" And Default_Currency = "Primary" Or Frm_Main.Currency_Control = "Divide" And Default_Currency = "Secondary" Then
                    T_Equivalent_Cost_Secondary_Currency.Text = T_Total_Labor_Cost_Price.Text * Frm_Main.LBP_RATE_Buy
                    ' The product is first stored as text, then parsed back and rounded to 3
                    ' places.
                    T_Equivalent_Cost_Secondary_Currency.Text = Math.Round(CDbl(T_Equivalent_Cost_Secondary_Currency.Text), 3)
                Else
                    T_Equivalent_Cost_Secondary_Currency.Text = T_Total_Labor_Cost_Price.Text / Frm_Main.LBP_RATE_Buy
                    T_Equivalent_Cost_Secondary_Currency.Text = Math.Round(CDbl(T_Equivalent_Cost_Secondary_Currency.Text), 3)
                End If
            Else
                ' With no labor the secondary figure is set straight to "0", skipping the rate
                ' entirely.
                T_Equivalent_Cost_Secondary_Currency.Text = "0"
            End If
        Catch ex As Exception
        End Try
        ' The grid is re-enabled only when the method reaches its end; an uncaught exception above
        ' leaves DG.Enabled as it was.
        DG.Enabled = True

    End Sub
End Class
