' Fills the inventory report grids from SQL Server and adds up their totals in the form's text
' boxes. The main load runs the query in sql after Inv_Report_Query. It then sums each row into
' the weight, cost, quantity and carat boxes, converts the 18K total to the 995 figure, and calls
' Load_Totals for gold weight per stock type. Load_Totals and the 'Other' stock listing build
' their own SQL from the same filter controls, with CT_ID and S_ID narrowing them when set. Every
' query shares the form-level sql, cmd, adp and con, opening con just before the fill and closing
' it after.
Imports System.Data.SqlClient

Partial Public Class Frm_Reports_Inventory_New
    Inherits System.Windows.Forms.Form

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()

    End Sub
    ''' <summary>
    ''' Puts "0" in the total boxes the summing loops add into, because each loop reads a box back
    ''' with CDbl before adding to it.
    ''' </summary>
    Sub Clear_Fields()

        T_Equivalent_18.Text = "0"
        T_Equivalent_Silver.Text = "0"
        T_Total_Labor_Cost_Price.Text = "0"
        T_Total_Cost.Text = "0"
        T_Total_Qty.Text = "0"
        T_Total_Stones_Cost_Price.Text = "0"
        T_Total_Carats.Text = "0"
        T_Equivalent_Platinum.Text = "0"
        T_Total_Selling_Price.Text = "0"
    End Sub
    Sub B_Load_INV_Report_Click(sender As Object, e As EventArgs) Handles B_Load_Inv_Report.Click

        Clear_Fields()
        ' The quantity filter compares against @Num taken from T_NUM, so the report stops here
        ' when that filter is chosen with no number.
        If RB_QTY_Less_1.Checked = True And T_NUM.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Qty is mandatory")
            Exit Sub
        End If
        Category_Report = "0"

        Try
            dsReport.Clear()
        Catch

        End Try

        ' Inv_Report_Query is called for the SQL text it leaves in the shared sql field, which the
        ' command below is built from.
        Inv_Report_Query()


        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsReport)
        con.Close()
        ' A view of its own each time: Mono's grid does not follow a bound table that is cleared and refilled.
        DG.DataSource = New DataView(dsReport)
        DG.Columns(0).Visible = False

        ' When cost display is switched off in the main form, the cost-related columns and the
        ' gold panel are hidden, but the totals below are still computed.
        If Frm_Main.Gen_Show_Cost_Price = "OFF" Then
            DG.Columns("Total Cost").Visible = False
            DG.Columns("T_Profit_Percentage").Visible = False
            DG.Columns("Total Diamonds/Stones").Visible = False
            P_Gold.Visible = False
        End If

        Clear_Fields()
        ' Any exception in a row, such as an empty Qty that cannot convert to X or a cell holding
        ' Nothing, leaves the loop and keeps the totals summed so far.
        Try
            Dim m As Integer = 0

            ' Do...Loop Until tests after the body, so rows 0 through Rows.Count - 2 are summed
            ' and the grid's last row is left out. When the grid holds only that last row, the
            ' body still runs once and throws into the Catch.
            Do
                ' The row's Qty, kept to scale the carat parts below.
                Dim X As Double = DG.Item("Qty", m).Value.ToString
                If DG.Item("Equivalent Platinum", m).Value.ToString <> "" Then
                    ' Running totals live in the text boxes. Each row reads the box with CDbl,
                    ' adds the cell, writes the result back, then Format "Standard" adds two
                    ' decimals and group separators. For example, 1234.5 becomes 1,234.50, which
                    ' CDbl parses again on the next row.
                    T_Equivalent_Platinum.Text = CDbl(T_Equivalent_Platinum.Text) + CDbl(DG.Item("Equivalent Platinum", m).Value.ToString)
                    T_Equivalent_Platinum.Text = Format((T_Equivalent_Platinum.Text), "Standard")
                End If
                If DG.Item("Equivalent 18K", m).Value.ToString <> "" Then
                    T_Equivalent_18.Text = CDbl(T_Equivalent_18.Text) + CDbl(DG.Item("Equivalent 18K", m).Value.ToString)
                    T_Equivalent_18.Text = Format((T_Equivalent_18.Text), "Standard")
                End If
                If DG.Item("Equivalent Silver", m).Value.ToString <> "" Then
                    T_Equivalent_Silver.Text = CDbl(T_Equivalent_Silver.Text) + CDbl(DG.Item("Equivalent Silver", m).Value.ToString)
                    T_Equivalent_Silver.Text = Format((T_Equivalent_Silver.Text), "Standard")
                End If

                If DG.Item("Total Labor", m).Value.ToString <> "" Then
                    ' Labor, stone cost and quantity are added without formatting.
                    T_Total_Labor_Cost_Price.Text = CDbl(T_Total_Labor_Cost_Price.Text) + CDbl(DG.Item("Total Labor", m).Value.ToString)
                End If

                If DG.Item("Total Diamonds/Stones", m).Value.ToString <> "" Then
                    T_Total_Stones_Cost_Price.Text = CDbl(T_Total_Stones_Cost_Price.Text) + CDbl(DG.Item("Total Diamonds/Stones", m).Value.ToString)
                End If

                If DG.Item("Total Cost", m).Value.ToString <> "" Then
                    T_Total_Cost.Text = CDbl(T_Total_Cost.Text) + CDbl(DG.Item("Total Cost", m).Value.ToString)
                    T_Total_Cost.Text = Format((T_Total_Cost.Text), "Standard")
                End If

                If DG.Item("Total Selling", m).Value.ToString <> "" Then
                    T_Total_Selling_Price.Text = CDbl(T_Total_Selling_Price.Text) + CDbl(DG.Item("Total Selling", m).Value.ToString)
                    T_Total_Selling_Price.Text = Format((T_Total_Selling_Price.Text), "Standard")
                End If

                If DG.Item("Qty", m).Value.ToString <> "" Then
                    T_Total_Qty.Text = CDbl(T_Total_Qty.Text) + CDbl(DG.Item("Qty", m).Value.ToString)
                End If

                If DG.Item("Carat Part1", m).Value.ToString <> "" Then
                    ' Each carat part is multiplied by the row's Qty. Qty 3 with parts 0.5 and
                    ' 0.25 adds 2.25 to the total.
                    T_Total_Carats.Text = CDbl(T_Total_Carats.Text) + CDbl(DG.Item("Carat Part1", m).Value.ToString) * X
                End If
                If DG.Item("Carat Part2", m).Value.ToString <> "" Then
                    T_Total_Carats.Text = CDbl(T_Total_Carats.Text) + CDbl(DG.Item("Carat Part2", m).Value.ToString) * X
                End If
                If DG.Item("Carat Part3", m).Value.ToString <> "" Then
                    T_Total_Carats.Text = CDbl(T_Total_Carats.Text) + CDbl(DG.Item("Carat Part3", m).Value.ToString) * X
                End If
                T_Total_Carats.Text = Format((T_Total_Carats.Text), "Standard")

                m = m + 1
            Loop Until m = DG.Rows.Count - 1

        Catch

        End Try

        ' Converts the 18K total at 750 fineness to the figure held in Main_Gold_Fund_Type, or to
        ' 995 when that is empty. For example, 10 g of 18K gives 10 × 750 / 995 = 7.54 g.
        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            T_Equivalent_995.Text = Math.Round(CDbl(T_Equivalent_18.Text) * 750 / CDbl(Frm_Main.Main_Gold_Fund_Type), 2)
        Else
            T_Equivalent_995.Text = Math.Round(CDbl(T_Equivalent_18.Text) * 750 / 995, 2)
        End If

        T_Equivalent_995.Text = Format((T_Equivalent_995.Text), "Standard")


        ' Runs only after the main grid and its totals are filled.
        Load_Totals()

    End Sub
    ''' <summary>
    ''' Sums gold weight per G_Stock_Type for non-Production rows plus one Production row, shows the
    ''' rows in DG_Totals and writes their sum to L_Total_Weight.
    ''' </summary>
    Sub Load_Totals()
        ' For 'Piece' items the gold weight is multiplied by QTY. Any other item type adds
        ' G_Weight_Gold as stored.
        sql = " Select 
        G_Stock_Type,  Sum(Case G_Item_Type when 'Piece' Then G_Weight_Gold*QTY Else G_Weight_Gold End ) as [Total Gold]
        From Inventory I Where delete_flag='0' and Inventory_Type <>'Production' 
                    "
        If CB_Warehouse.Text <> "" Then
            sql += " And warehouse=@Warehouse "
        End If
        If CB_Collection.Text <> "" Then
            sql += " And Collection=@Collection "
        End If
        If CB_Item_Type.Text <> "" Then
            sql += " And G_Item_Type=@Item_Type "
        End If
        If T_S_REF_NUMBER.Text <> "" Then
            sql += "  And Barcode = @Barcode "
        End If
        If T_Model.Text <> "" Then
            sql += "  And Model like '%' + @Model + '%' "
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
            ' The picker text is pasted into the SQL as literals, so the range runs from the start
            ' of the From day to 11:59:59 PM on the To day. It relies on that text being a date
            ' SQL Server can read.
            sql += "  and entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
        End If
        If CT_ID <> "" Then
            sql += " and CT_ID =@CT_ID "
        End If
        If S_ID <> "" Then
            sql += " and S_ID =@S_ID "
        End If
        If T_Description.Text <> "" Then

            sql += " and Description like '%' + @Description + '%' "
        End If
        If RB_Curr_Sec.Checked = True Then
            sql += " and Secondary_Currency_Flag='1' "
        ElseIf RB_Curr_Prim.Checked = True Then
            sql += " and Secondary_Currency_Flag='0' "

        End If
        ' GROUP BY closes the first branch after its filters, so the second SELECT can begin with
        ' its own WHERE.
        sql += " Group By G_Stock_Type "

        ' Each UNION ALL branch needs its own WHERE, so the filters are repeated, and only this
        ' branch takes the quantity filter. Having no GROUP BY, it yields exactly one row, with a
        ' NULL sum when no Production item matches.
        sql += " union all Select 
        'Production Items Equivalent 18K'  , Sum( T_Equivalent_Gold_18K*Qty) as [Total Gold]
        From Inventory I Where delete_flag='0' and Inventory_Type = 'Production' 
                    "
        If CB_Warehouse.Text <> "" Then
            sql += " And warehouse=@Warehouse "
        End If
        If CB_Collection.Text <> "" Then
            sql += " And Collection=@Collection "
        End If
        If CB_Item_Type.Text <> "" Then
            sql += " And G_Item_Type=@Item_Type "
        End If
        If T_S_REF_NUMBER.Text <> "" Then
            sql += "  And Barcode = @Barcode "
        End If
        If T_Model.Text <> "" Then
            sql += "  And Model like '%' + @Model + '%' "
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
            sql += "  and entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
        End If
        If CT_ID <> "" Then
            sql += " and CT_ID =@CT_ID "
        End If
        If S_ID <> "" Then
            sql += " and S_ID =@S_ID "
        End If
        If RB_QTY_Greater_Zero.Checked = True Then
            sql += " and QTY > 0 "
        ElseIf RB_QTY_Less_1.Checked = True Then
            sql += " and Qty <= @Num  "
        End If
        If T_Description.Text <> "" Then
            sql += " and Description like '%' + @Description + '%' "
        End If

        If RB_Curr_Sec.Checked = True Then
            sql += " and Secondary_Currency_Flag='1' "
        ElseIf RB_Curr_Prim.Checked = True Then
            sql += " and Secondary_Currency_Flag='0' "

        End If


        cmd = New SqlCommand(sql, con)
        ' Runs once the new cmd exists. A parameter name used in both branches needs only one
        ' value, since SQL Server reuses it at each occurrence.
        Add_Filter_Parameters()
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        ' This local table hides the form-level dsReport, so the main grid's data is left as it
        ' is.
        Dim dsReport As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsReport)
        con.Close()
        DG_Totals.DataSource = dsReport
        ' Sums column 1 over every row but the grid's last. The inner Try skips a value that will
        ' not convert, such as the empty text of a NULL Production sum. The label is set only when
        ' no exception escapes the loop.
        Dim k As Integer = 0
        Dim total As Double = 0
        Try
            Do
                Try
                    total = total + CDbl(DG_Totals.Item(1, k).Value.ToString)
                Catch

                End Try

                k = k + 1
            Loop Until k = DG_Totals.Rows.Count - 1
            L_Total_Weight.Text = "Total Weight: " + CStr(total) + " (g)"
        Catch

        End Try

    End Sub


    Private Sub CB_Warehouse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Turns the chosen category name into its Setup_Category ID in CT_ID, which the queries add as
    ''' a filter. The result is bound to DG_TEMP and read from its first cell. If the query or that
    ''' read fails, the Catch closes the connection and clears both the box and CT_ID, so no
    ''' category filter applies.
    ''' </summary>
    Private Sub CB_S_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_Category.SelectedIndexChanged


        Try

            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dsCategory As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dsCategory)
            con.Close()
            DG_TEMP.DataSource = dsCategory
            CT_ID = DG_TEMP.Item(0, 0).Value.ToString

        Catch
            con.Close()
            CB_S_Category.Text = ""
            CT_ID = ""
        End Try

    End Sub

    Private Sub Label23_Click(sender As Object, e As EventArgs) Handles Label23.Click

    End Sub

    Private Sub T_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Description.KeyPress

        ' Key code 39 is the apostrophe, and its keystroke is swallowed before it reaches the box.
        ' Text pasted in does not pass through KeyPress.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles T_Model.TextChanged

    End Sub

    ''' <summary>
    ''' Lists inventory of stock type 'Other' with a picture per row, totaling two columns into
    ''' T_Total_Cost and T_Total_Qty. Compared with Load_Totals it adds color, origin and supplier
    ''' filters and drops the currency filter.
    ''' </summary>
    Private Sub Button1_Click_2(sender As Object, e As EventArgs) Handles Button1.Click
        Clear_Fields()
        Category_Report = "0"
        sql = " Select Image_File_Directory,Entry_Date,Barcode, Category, Description, Collection,model,G_Size as [Size],G_Color as [Color],
                QTY,G_Labor_Cost_Fixed as [Cost Price], G_Labor_Selling_Fixed as [Selling Price] From Inventory I Where delete_flag='0' 
                       and G_Stock_Type='Other' "
        If CB_Warehouse.Text <> "" Then
            sql += " And warehouse=@Warehouse "
        End If

        If T_S_REF_NUMBER.Text <> "" Then
            sql += "  And Barcode = @Barcode "
        End If

        If CB_Collection.Text <> "" Then
            sql += " And Collection=@Collection "
        End If

        If CB_Item_Type.Text <> "" Then
            sql += " And G_Item_Type=@Item_Type "
        End If

        ' The supplier condition is appended as ready SQL text from MySupplierFilter, right after
        ' Filter_My_Suppliers runs.
        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked Then
            Call Filter_My_Suppliers()
            sql += MySupplierFilter
        End If

        If CB_ALL_DATES.Checked = False Then
            sql += "  and entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
        End If

        If CB_COLOR.Text <> "" Then
            sql += " And G_Color=@Color "
        End If

        If CB_Origin.Text <> "" Then
            sql += " And  Origin=@Origin "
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

        If T_Model.Text <> "" Then
            sql += "  And Model like '%' + @Model + '%' "
        End If

        If CT_ID <> "" Then
            sql += " and CT_ID =@CT_ID "
        End If
        If S_ID <> "" Then
            sql += " and S_ID =@S_ID "
        End If

        If RB_QTY_Greater_Zero.Checked = True Then
            sql += " and QTY > 0 "
        ElseIf RB_QTY_Less_1.Checked = True Then
            sql += " and Qty <= @Num  "
        End If
        If T_Description.Text <> "" Then
            sql += " and Description like '%' + @Description + '%' "
        End If


        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters()
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        Dim dsReport As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsReport)
        con.Close()
        DG.DataSource = dsReport

        T_Equivalent_18.Text = "0"
        T_Equivalent_Silver.Text = "0"
        T_Equivalent_Platinum.Text = "0"
        T_Total_Labor_Cost_Price.Text = "0"
        T_Total_Cost.Text = "0"
        T_Total_Qty.Text = "0"
        T_Total_Stones_Cost_Price.Text = "0"

        ' Covers rows 0 to Rows.Count - 2 as in the main report. An exception outside the image
        ' Try ends the loop, leaving later rows without an image or the taller height.
        Try

            Dim k As Integer = 0

            Do

                Try
                    ' The cast after the loop requires column 0 to be an image column, so the
                    ' query's columns start at index 1. That makes 1 the image path, 10 QTY and 11
                    ' Cost Price.
                    DG.Rows(k).Cells(0).Value = Load_Image_Copy(DG.Item(1, k).Value.ToString)
                Catch
                    ' If the row's own image fails to load, the cell gets a fixed placeholder
                    ' image instead.
                    DG.Rows(k).Cells(0).Value = Load_Image_Copy("C:\Backoffice\Gallery\Empty.jpg")
                End Try

                ' Column 11 (Cost Price) goes into T_Total_Cost and column 10 (QTY) into
                ' T_Total_Qty, both without formatting.
                If DG.Item(11, k).Value.ToString <> "" Then
                    T_Total_Cost.Text = CDbl(T_Total_Cost.Text) + CDbl(DG.Item(11, k).Value.ToString)
                End If
                If DG.Item(10, k).Value.ToString <> "" Then
                    T_Total_Qty.Text = CDbl(T_Total_Qty.Text) + CDbl(DG.Item(10, k).Value.ToString)
                End If

                DG.Rows(k).Height = 90 ' Resize the row height to fit the cell
                k = k + 1
            Loop Until k = DG.Rows.Count - 1

        Catch

        End Try
        ' Stretch is set after the loop so each loaded image fills its 90-pixel row.
        CType(DG.Columns(0), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch


    End Sub

End Class
