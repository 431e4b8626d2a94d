' Builds a touch-style fast sales grid and sells the item behind the tapped cell. A click on
' DG_FAST_HEADER stores the chosen column and row in the shared Header and Header_Row fields, and
' Load_Grid_Main turns them into a price type that selects a block of DA_FAST_SALES rows for
' DG_Menu. A click on DG_Menu reuses the same fields to find the stored row, reads the
' setup_description id in that slot, and routes the item by type. Jewelry goes through the
' inventory search, dynamic-priced items open the dynamic pricing panel, and fixed-price items
' fill class-level fields before Sell_Service writes the line to the order.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Microsoft.Web.WebView2
Imports System.Drawing.Printing


Partial Public Class Frm_Operations_Consignment_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores the clicked position as one-based strings that Load_Grid_Main and DG_Menu_CellClick
    ''' both read. The highlight is always applied to row 0 of the clicked column, whatever row was
    ''' clicked.
    ''' </summary>
    Private Sub DG_FAST_HEADER_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_FAST_HEADER.CellClick
        Header = CStr(DG_FAST_HEADER.CurrentCell.ColumnIndex + 1)
        Header_Row = CStr(DG_FAST_HEADER.CurrentCell.RowIndex + 1)
        DG_FAST_HEADER.Item(DG_FAST_HEADER.CurrentCell.ColumnIndex, 0).Style.SelectionBackColor = Color.FromArgb(49, 109, 144)
        DG_FAST_HEADER.Item(DG_FAST_HEADER.CurrentCell.ColumnIndex, 0).Style.SelectionForeColor = Color.White
        Load_Grid_Main()
    End Sub
    ''' <summary>
    ''' Fills DG_Menu with the six description slots and their colour pairs for the price type
    ''' picked in the header grid, then colours each text cell from those pairs.
    ''' </summary>
    Public Sub Load_Grid_Main()

        DG_Menu.Columns.Clear()
        Dim Price_Type As Integer
        ' The header grid is read as rows of 7 cells. For example, column 3 on header row 2 gives
        ' 3 + 7 * (2 - 1) = 10. DG_Menu_CellClick must use the same formula to find matching rows.
        Price_Type = CInt(Header) + 7 * (CInt(Header_Row) - 1)
        ' All six slots are set to "Text" just before the loop, so only the colouring branch of
        ' each If below runs.
        Col1 = "Text" : Col2 = "Text"
        Col3 = "Text" : Col4 = "Text"
        Col5 = "Text" : Col6 = "Text"
        ' Every slot c1 to c6 is left-joined to setup_description, so a row with any slot id
        ' lacking a description is kept with an empty slot. The click handler maps display position
        ' to stored row number, which holds because every row in the block survives this join.
        sql = " SELECT SD1.Description,SD2.Description,SD3.Description,SD4.Description,
        SD5.Description,SD6.Description,
        sd1.fore_Color,Sd1.Back_color,sd2.fore_Color,Sd2.Back_color,sd3.fore_Color,Sd3.Back_color,
        sd4.fore_Color,
        Sd4.Back_color,sd5.fore_Color,Sd5.Back_color,sd6.fore_Color,Sd6.Back_color
        FROM DA_FAST_SALES DA LEFT JOIN setup_description SD1 ON sd1.id=c1 LEFT JOIN setup_description SD2 ON sd2.id=c2
        LEFT JOIN setup_description SD3 ON sd3.id=c3 LEFT JOIN setup_description SD4 ON sd4.id=c4
        LEFT JOIN setup_description SD5 ON sd5.id=c5 LEFT JOIN setup_description SD6 ON sd6.id=c6
        where type=@Type order by row asc "
        'Col 1
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Type", CStr(Price_Type))
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt_table1 As New DataTable
        Try
            ' Fill runs on the connection opened here. The Finally closes it even when the query
            ' throws, so the next call can open it again.
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_table1)
        Finally
            con.Close()
        End Try

        DG_Menu.DataSource = dt_table1
        DG_Menu.Columns(0).Width = "200"
        DG_Menu.Columns(1).Width = "200"
        DG_Menu.Columns(2).Width = "200"
        DG_Menu.Columns(4).Width = "200"
        DG_Menu.Columns(5).Width = "200"
        DG_Menu.Columns(3).Width = "200"

        ' The scroll buttons are placed at fixed pixel positions, not positions measured from the
        ' grid.
        BP_Scroll_Up.Location = New Point(CInt("1350") + 5, 177)
        BP_Scroll_Down.Location = New Point(CInt("240") + 5, 255)


        ' Columns 6 to 17 hold the fore and back colour of each slot in pairs. They stay in the
        ' table for the loop below to read but are hidden from the user.
        DG_Menu.Columns(6).Visible = False : DG_Menu.Columns(7).Visible = False
        DG_Menu.Columns(8).Visible = False : DG_Menu.Columns(9).Visible = False
        DG_Menu.Columns(10).Visible = False : DG_Menu.Columns(11).Visible = False
        DG_Menu.Columns(12).Visible = False : DG_Menu.Columns(13).Visible = False
        DG_Menu.Columns(14).Visible = False : DG_Menu.Columns(15).Visible = False
        DG_Menu.Columns(16).Visible = False : DG_Menu.Columns(17).Visible = False
        ' Clears the cell the grid selects by default after binding, so no menu item looks chosen.
        If DG_Menu.SelectedCells.Count > 0 Then DG_Menu.SelectedCells(0).Selected = False

        Try
            ' Styles exactly ten rows. If the query returns fewer, Rows(x) throws, the empty Catch
            ' ends the loop, and later rows keep default colours.
            For x As Int16 = 0 To 9
                DG_Menu.Rows(x).Height = CInt(Frm_Main.Row_Template_Height)
                'COL_1
                If Col1 = "Text" Then
                    ' Slot 1 uses columns 6 and 7. Each later slot n uses the pair starting at
                    ' column 4 + 2n, so slot 6 uses columns 16 and 17.
                    DG_Menu.Item(0, x).Style.ForeColor = fn_Get_Color.Get_Color(DG_Menu.Item(6, x).Value.ToString)
                    DG_Menu.Item(0, x).Style.BackColor = fn_Get_Color.Get_Color(DG_Menu.Item(7, x).Value.ToString)
                Else
                    DG_Menu.Rows(x).Cells(0).Value = Image.FromFile(DG_Menu.Item(19, x).Value.ToString.Trim())
                    CType(DG_Menu.Columns(0), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If
                'COL_2
                If Col2 = "Text" Then
                    DG_Menu.Item(1, x).Style.ForeColor = fn_Get_Color.Get_Color(DG_Menu.Item(8, x).Value.ToString)
                    DG_Menu.Item(1, x).Style.BackColor = fn_Get_Color.Get_Color(DG_Menu.Item(9, x).Value.ToString)
                Else
                    DG_Menu.Rows(x).Cells(1).Value = Image.FromFile(DG_Menu.Item(21, x).Value.ToString.Trim())
                    CType(DG_Menu.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If
                'COL 3
                If Col3 = "Text" Then
                    DG_Menu.Item(2, x).Style.ForeColor = fn_Get_Color.Get_Color(DG_Menu.Item(10, x).Value.ToString)
                    DG_Menu.Item(2, x).Style.BackColor = fn_Get_Color.Get_Color(DG_Menu.Item(11, x).Value.ToString)
                Else
                    DG_Menu.Rows(x).Cells(2).Value = Image.FromFile(DG_Menu.Item(23, x).Value.ToString.Trim())
                    CType(DG_Menu.Columns(2), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If
                'COL 4
                If Col4 = "Text" Then
                    DG_Menu.Item(3, x).Style.ForeColor = fn_Get_Color.Get_Color(DG_Menu.Item(12, x).Value.ToString)
                    DG_Menu.Item(3, x).Style.BackColor = fn_Get_Color.Get_Color(DG_Menu.Item(13, x).Value.ToString)
                Else
                    DG_Menu.Rows(x).Cells(3).Value = Image.FromFile(DG_Menu.Item(25, x).Value.ToString.Trim())
                    CType(DG_Menu.Columns(3), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If

                'COL 5
                If Col5 = "Text" Then
                    DG_Menu.Item(4, x).Style.ForeColor = fn_Get_Color.Get_Color(DG_Menu.Item(14, x).Value.ToString)
                    DG_Menu.Item(4, x).Style.BackColor = fn_Get_Color.Get_Color(DG_Menu.Item(15, x).Value.ToString)
                Else
                    DG_Menu.Rows(x).Cells(4).Value = Image.FromFile(DG_Menu.Item(27, x).Value.ToString.Trim())
                    CType(DG_Menu.Columns(4), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If
                'COL 6
                If Col6 = "Text" Then
                    DG_Menu.Item(5, x).Style.ForeColor = fn_Get_Color.Get_Color(DG_Menu.Item(16, x).Value.ToString)
                    DG_Menu.Item(5, x).Style.BackColor = fn_Get_Color.Get_Color(DG_Menu.Item(17, x).Value.ToString)
                Else
                    DG_Menu.Rows(x).Cells(5).Value = Image.FromFile(DG_Menu.Item(29, x).Value.ToString.Trim())
                    CType(DG_Menu.Columns(5), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If
            Next x
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Turns the tapped menu cell into a stored row number, reads the item id in that slot, then
    ''' routes the item by its Link_Stock and Dynamic_Pricing settings.
    ''' </summary>
    Private Sub DG_Menu_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Menu.CellClick

        ' RowIndex 10 is the eleventh grid row, which has no menu slot, so a tap there does
        ' nothing.
        If (DG_Menu.CurrentCell.RowIndex + 1 = 11) Then Exit Sub
        Column = CStr(DG_Menu.CurrentCell.ColumnIndex + 1)
        ' Each price type owns ten consecutive stored rows. With price type 10 and a tap on
        ' RowIndex 4, Row = 5 + (10 * 10 - 10) = 95.
        Row = CStr(DG_Menu.CurrentCell.RowIndex + 1 + ((CInt(Header) + 7 * (CInt(Header_Row) - 1)) * 10 - 10))

        'GET ITEM ID
        Try
            If Column = "1" Then
                sql = " select c1 from da_fast_sales where row =@Row and type =@Type"
            ElseIf Column = "2" Then
                sql = " select c2 from da_fast_sales where row =@Row and type =@Type"
            ElseIf Column = "3" Then
                sql = " select c3 from da_fast_sales where row =@Row and type =@Type"
            ElseIf Column = "4" Then
                sql = " select c4 from da_fast_sales where row =@Row and type =@Type"
            ElseIf Column = "5" Then
                sql = " select c5 from da_fast_sales where row =@Row and type =@Type"
            ElseIf Column = "6" Then
                sql = " select c6 from da_fast_sales where row =@Row and type =@Type"
            End If

            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Row", Row)
            cmd.Parameters.AddWithValue("@Type", CStr(CInt(Header) + 7 * (CInt(Header_Row) - 1)))
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt_table1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_table1)
            con.Close()
            ' If no row matches, Rows(0) throws and the Catch sets Service_ID to "". A null slot
            ' also comes back as "".
            Service_ID = dt_table1.Rows(0).ItemArray(0).ToString.Trim
        Catch
            Service_ID = ""
        Finally
            con.Close()
        End Try

        ' An empty or "0" id marks an unused slot, so the tap is ignored.
        If Service_ID <> "" And Service_ID <> "0" Then
            sql = " Select Link_Stock,Barcode,Description,Cost_Price,Selling_Price,VAT_Percentage,Dynamic_Pricing
                        From Setup_Description Where id =@Id"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Id", Service_ID)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt_table1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_table1)
            con.Close()
            If dt_table1.Rows.Count > 0 Then
                Dynamic_Pricing = dt_table1.Rows(0).Item("Dynamic_Pricing").ToString.Trim
                ' A Link_Stock of "1" sends the item through the jewelry inventory by its barcode
                ' instead of selling it as a service.
                If dt_table1.Rows(0).ItemArray(0).ToString.Trim = "1" Then 'Jewelry
                    T_S_Barcode.Text = dt_table1.Rows(0).ItemArray(1).ToString.Trim
                    Search_Jewelry_Inventory()
                    ' A grid with a single row is taken to mean the barcode found nothing, so the
                    ' message shows and nothing is sold.
                    If DG_Main.Rows.Count = 1 Then Cls_Other_Functions.LocalizedMsgBox("Item does not exist in Inventory") : Exit Sub
                    DG_Main.Rows(0).Selected = True
                    ' Selects the first result and calls the content-click handler with Nothing
                    ' arguments. That handler must therefore not rely on sender or e.
                    DG_Main_CellContentClick(Nothing, Nothing)
                    T_S_Barcode.Clear()
                    If Item_Type = "Bulk" Then P_Bulk.Visible = True
                Else ' SERVICE and Others
                    Stock_Id = 0
                    ' Dynamic_Pricing holds the column's text, which VB converts to Boolean here.
                    ' A true value opens P_Dynamic_Pricing and sells nothing yet.
                    If Dynamic_Pricing Then
                        Barcode = "OTHER"
                        P_Dynamic_Pricing.Visible = True
                    Else
                        ' For a fixed-price item, every field Sell_Service reads is filled from
                        ' the description row before the call.
                        Barcode = "SERVICE"
                        Stock_Description = dt_table1.Rows(0).ItemArray(2).ToString.Trim
                        Cost_Price = dt_table1.Rows(0).ItemArray(3).ToString.Trim
                        Price = dt_table1.Rows(0).ItemArray(4).ToString.Trim
                        VAT_Percentage = dt_table1.Rows(0).ItemArray(5).ToString.Trim
                        Service_Item_Flag = "1"
                        Sell_Service()
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Adds one service line to the order. It reads the shared Price, Stock_Purity and
    ''' Client_Discount fields and the T_Qty, T_DP_Gold and T_DP_Diamonds boxes, and sets the weight
    ''' and price fields that Insert_Into_Product_Details saves.
    ''' </summary>
    Public Sub Sell_Service()

        Inventory_Type = "Service"
        Item_Type = "Service"

        If Stock_Purity = "" Then
            Stock_Type = "Service"
        Else
            Stock_Type = Stock_Purity
        End If
        Selling_Price_Gram = Frm_Main.Gold_Selling_18K
        Bulk_Weight_String = ""
        Invoice_Text = Bulk_Weight_String

        ' Price and T_Qty.Text must both convert with CDbl, or the exception leaves this method
        ' with nothing inserted.
        Total_Price = CDbl(Price) * CDbl(T_Qty.Text)
        If T_DP_Gold.Text <> "" And T_DP_Gold.Text <> "0" Then
            Try
                Dim Temp_Stock_Type As String
                Temp_Stock_Type = Stock_Type.Replace("K", "")
                ' Converts gold weight to pure gold by karat over 23.88. For example, 10 g of 18K
                ' gives 180 / 23.88 ≈ 7.538. A Stock_Type with no number, such as "Service", makes
                ' CInt throw, and the Catch sets the weight to 0.
                Weight_995 = CDbl(T_DP_Gold.Text) * CInt(Temp_Stock_Type) / 23.88
            Catch
                Weight_995 = "0"
            End Try
            If Frm_Main.Main_Gold_Fund_Type <> "" And Weight_995 <> 0 Then
                ' Rescales the result from 995 to the fund's fineness. For example, 7.538 * 995 /
                ' 999 ≈ 7.508 when Main_Gold_Fund_Type is 999.
                Weight_995 = CDbl(Weight_995) * 995 / CDbl(Frm_Main.Main_Gold_Fund_Type)
            End If
        Else
            Weight_995 = "0"
        End If

        Item_Discount = Client_Discount
        If Item_Discount = "" Then Item_Discount = "0"
        ' Client_Discount is a percentage. A price of 50 with quantity 2 and a discount of 10
        ' gives 100 - 100 * 0.01 * 10 = 90.
        Final_Price = CDbl(Total_Price) - (CDbl(Total_Price) * 0.01) * CDbl(Item_Discount)
        Cost_Extra = "0"

        Total_Price = CDbl(Price) * CDbl(T_Qty.Text)

        Item_Discount = Client_Discount
        If Item_Discount = "" Then Item_Discount = "0"
        Final_Price = CDbl(Total_Price) - (CDbl(Total_Price) * 0.01) * CDbl(Item_Discount)


        If T_DP_Diamonds.Text = "" Or T_DP_Diamonds.Text = "0" Then
            Weight_Diamond_A = "0"
        Else
            Weight_Diamond_A = T_DP_Diamonds.Text
        End If
        Weight_Diamond_b = "0"
        Weight_OS = "0"
        S_ID = "0"

        Silver_Weight = "0"
        If T_DP_Gold.Text = "" Or T_DP_Gold.Text = "0" Then
            Gold_Weight = "0"
        Else
            Gold_Weight = T_DP_Gold.Text
            If Stock_Type = "" Then Stock_Type = "18K"
        End If
        Platinum_Weight = "0"

        ' The line is saved first, then the order items are reloaded so the grid shows it, and
        ' only then is the search result cleared.
        Insert_Into_Product_Details()
        Load_Order_Items()
        Clear_Grid_Result()
        P_Bulk.Visible = False


    End Sub

    Public Delegate Sub FunctionCall()
End Class
