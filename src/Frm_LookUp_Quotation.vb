' Looks up saved quotations and hands the chosen one to another form. Button1_Click builds a
' filtered query over quotation headers, details and clients, then fills the shared ds_Lookup
' table shown in DG. A click on column 0 of a row then routes by receiver. "Report" reopens the
' quotation in Frm_Operations_Quotation_Order; any other value turns the quotation into a new
' sales order, replaying each detail line through Frm_Operations_Sales_Order's own search and
' selection handlers. The connection is created in the Load handler, so every other handler
' depends on Load having run first.
Imports System.Configuration
Imports System.Data.SqlClient


Public Class Frm_LookUp_Quotation

    ' --- [REQUIRED VARIABLES] ---
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    ''' <summary>
    ''' Set by the opening form before showing this one; "Report" selects the quotation-viewing
    ''' path, and any other value, including Nothing, selects the sales-order path.
    ''' </summary>
    Public receiver As String
    ''' <summary>
    ''' One table reused across searches; Button1_Click clears it and refills it rather than making
    ''' a new one.
    ''' </summary>
    Dim ds_Lookup As New DataTable


    ' --- [SELL & CLOSE BUTTONS] ---
    Public Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A Nothing e lets code call this directly without a column check. The query's ten fields
        ' sit in grid columns 1 to 10, after column 0, which is the click target. The grid's last
        ' row index is never accepted.
        If (e Is Nothing OrElse e.ColumnIndex = 0) AndAlso DG.SelectedRows.Count > 0 AndAlso DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            If receiver = "Report" Then
                Frm_Operations_Quotation_Order.Receiver = "Report"
                Frm_Operations_Quotation_Order.CB_Warehouse.Text = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Quotation_Order.I_ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Quotation_Order.Entry_date = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Quotation_Order.T_Client_Name.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Quotation_Order.C_ID = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Quotation_Order.T_Total.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Quotation_Order.Mobile = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Quotation_Order.Email = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString
                ' The quotation's lines are listed by the counter that made it (Sold_Counter), as the consignment and
                ' invoice look-ups hand it on.
                cmd = New SqlCommand("select Counter from Quotation_Main where I_ID=@I_ID and O_Date=@O_Date and Warehouse=@Warehouse and Delete_Flag='0'", con)
                cmd.Parameters.AddWithValue("@I_ID", DG.Item(1, DG.SelectedRows(0).Index).Value)
                cmd.Parameters.AddWithValue("@O_Date", DG.Item(2, DG.SelectedRows(0).Index).Value)
                cmd.Parameters.AddWithValue("@Warehouse", DG.Item(5, DG.SelectedRows(0).Index).Value)
                con.Open()
                ' Concatenating with "" turns a missing row into an empty string rather than
                ' Nothing.
                Frm_Operations_Quotation_Order.Sold_Counter = "" & cmd.ExecuteScalar()
                con.Close()
                Frm_Operations_Quotation_Order.Show()
                Me.Close()
            Else
                ' The flags are set before Show so the sales form starts as a plain new order
                ' carrying this client's contact details and balance.
                Frm_Operations_Sales_Order.Receiver = "New Order"
                Frm_Operations_Sales_Order.Shopify_Flag = "0"
                Frm_Operations_Sales_Order.Order_Return_Flag = "1"
                Frm_Operations_Sales_Order.C_ID = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Sales_Order.T_Client_Name.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Sales_Order.Balance_Before = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Sales_Order.Mobile = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Sales_Order.Email = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Sales_Order.Address = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Sales_Order.Client_Discount = "0"


                ' Each quotation line in ds_Temp is then replayed through the visible sales form,
                ' so its handlers run just as if the user had typed the barcode.
                Frm_Operations_Sales_Order.T_S_Barcode.Focus()
                Frm_Operations_Sales_Order.Show()
                ' Detail lines are matched to the selected quotation (grid column 1, date 2, warehouse
                ' 5) through its order keys, as the quotation form saves them.
                sql = "Select Barcode, Qty,Final_Price,od.Inventory_Type
from Clients c, Quotation_Main S,Quotation_Details OD where  od.Entry_Date= O_Date and od.warehouse=s.warehouse
and S.Delete_Flag='0' and Entry_Date = @Entry_Date and S.I_ID = @I_ID and S.Warehouse = @Warehouse
and od.O_ID=S.O_ID and od.Operation_Day=S.Operation_Day and od.Operation_Day_Order_ID=S.Operation_Day_Order_ID and od.Shift_ID=S.Shift_ID and od.Counter=S.Counter
and   C.ID = S.C_ID  "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", DG.Item(2, DG.SelectedRows(0).Index).Value.ToString)
                cmd.Parameters.AddWithValue("@I_ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                cmd.Parameters.AddWithValue("@Warehouse", DG.Item(5, DG.SelectedRows(0).Index).Value.ToString)
                adp = New SqlDataAdapter(cmd)
                Dim ds_Temp As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(ds_Temp)
                con.Close()
                ' The loop body runs before Line is compared with the row count, so it reads row 0
                ' at once.
                Dim Line As Integer = 0
                Do
                    Dim Temp_Qty As String = CStr(ds_Temp.Rows(Line).Item("Qty"))
                    Dim Temp_Barcode As String = CStr(ds_Temp.Rows(Line).Item("Barcode"))
                    ' Only "Stones" switches the sales form to gems inventory; every other type,
                    ' including an empty one, uses jewelry.
                    If ds_Temp.Rows(Line).Item("Inventory_Type") = "Stones" Then
                        Frm_Operations_Sales_Order.RB_Gems_Inventory.Checked = True
                    Else
                        Frm_Operations_Sales_Order.RB_Jewelry_Inventory.Checked = True
                    End If
                    Frm_Operations_Sales_Order.T_Qty.Text = CStr(ds_Temp.Rows(Line).Item("Qty"))
                    Frm_Operations_Sales_Order.T_S_Barcode.Text = CStr(ds_Temp.Rows(Line).Item("Barcode"))

                    Frm_Operations_Sales_Order.B_Search_Click(Nothing, Nothing)
                    ' When Sales_Order_Automatic_Add is not "1", the first search result is
                    ' selected and its click handler is called explicitly.
                    If Frm_Main.Sales_Order_Automatic_Add.Trim <> "1" Then
                        Frm_Operations_Sales_Order.DG_Main.Rows(0).Selected = True
                        Frm_Operations_Sales_Order.DG_Main_CellContentClick(Nothing, Nothing)

                    End If
                    ' The first row of DG_Details is taken as the line just added; its column 1
                    ' supplies the ID that the update below rewrites.
                    Frm_Operations_Sales_Order.DG_Details.Rows(0).Selected = True
                    Frm_Operations_Sales_Order.DG_Details_CellContentClick(Nothing, Nothing)
                    ' The quotation line's Final_Price is already its total (unit price times quantity, after discount).
                    Frm_Operations_Sales_Order.T_New_Price.Text = CStr(ds_Temp.Rows(Line).Item("Final_Price"))
                    ' Converts the quoted total into a percent discount off Total_Price. Example:
                    ' Total_Price 200 and Final_Price 150 give (200 - 150) / (0.01 * 200) = 25.
                    Frm_Operations_Sales_Order.T_Item_Discount.Text = CStr(Math.Round((CDbl(Frm_Operations_Sales_Order.Total_Price) - CDbl(Frm_Operations_Sales_Order.T_New_Price.Text)) / (0.01 * CDbl(Frm_Operations_Sales_Order.Total_Price)), 2))
                    Try
                        ' With a 25 percent discount, Unit_Price 100 becomes 75, and VAT_Amount
                        ' becomes VAT_Percentage percent of the new total price.
                        sql = " Update Order_Details set item_discount =@Item_Discount, final_price=@Final_Price
                    ,VAT_Amount = VAT_Percentage *0.01* @New_Price_Value,
                       Unit_Price= (Unit_Price - Unit_Price * 0.01 * @Discount_Value)
                    where ID= @ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Item_Discount", Frm_Operations_Sales_Order.T_Item_Discount.Text)
                        cmd.Parameters.AddWithValue("@Final_Price", Frm_Operations_Sales_Order.T_New_Price.Text)
                        cmd.Parameters.AddWithValue("@New_Price_Value", CDbl(Frm_Operations_Sales_Order.T_New_Price.Text))
                        cmd.Parameters.AddWithValue("@Discount_Value", CDbl(Frm_Operations_Sales_Order.T_Item_Discount.Text))
                        cmd.Parameters.AddWithValue("@ID", Frm_Operations_Sales_Order.DG_Details.Item(1, 0).Value.ToString)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                        ' Reloading lets the sales form show the rewritten price and discount
                        ' before the next line is replayed.
                        Frm_Operations_Sales_Order.Load_Order_Items()
                    Catch ex As Exception
                        ' Any failure in the update step is reported as the barcode being missing
                        ' from inventory, and the loop goes on to the next line.
                        Cls_Other_Functions.LocalizedMsgBox("Item " & Temp_Barcode & " Does not exist in Inventory")
                    Finally
                        con.Close()
                    End Try

                    ' Quantity is reset so a value left over from this line does not carry into
                    ' the next search.
                    Frm_Operations_Sales_Order.T_Qty.Text = "1"

                    Line += 1
                Loop Until Line = ds_Temp.Rows.Count
                ' Only the lines are prefilled here; the user completes the order on the sales
                ' form itself.
                Cls_Other_Functions.LocalizedMsgBox("Finalize the Order from Sales Page")

                Me.Close()
            End If
        End If
    End Sub

    ' --- [SEARCH CRITERIA FIELDS] ---
    Private Sub T_Invoice_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Invoice_Number.KeyPress
        Try
            ' Backspace and digits pass through, and every other key is swallowed. Enter is
            ' swallowed too, but the check below still starts a search.
            If e.KeyChar <> ChrW(Keys.Back) Then
                If Char.IsNumber(e.KeyChar) Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            End If
            If Asc(e.KeyChar) = Keys.Enter Then
                Button1_Click(Nothing, Nothing)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub T_Invoice_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Invoice_Number.TextChanged

    End Sub


    ' --- [LOOKUP RECORDS] ---
    Public Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' The table is emptied before it is refilled.
        ds_Lookup.Clear()
        ' Joining the detail table repeats a header once for each line it has, so Distinct keeps
        ' one row per quotation. The join also lets the barcode filter test the lines.
        sql = " select Distinct I_ID as [QUOTATION#],O_Date as [DATE],c.Name as [CLIENT],Total,S.Warehouse ,C.id as [C_ID],
    C.Mobile,C.address,C.Email,account_balance
    from Clients c, Quotation_Main S,Quotation_Details OD 
    where  od.Entry_Date= O_Date  and od.warehouse=s.warehouse
    and od.O_ID=S.O_ID and od.Operation_Day=S.Operation_Day and od.Operation_Day_Order_ID=S.Operation_Day_Order_ID and od.Shift_ID=S.Shift_ID and od.Counter=S.Counter
    and   C.ID = S.C_ID  
    and S.Delete_Flag='0'"


        ' A quotation number replaces the date range rather than narrowing it.
        If T_Invoice_Number.Text = "" Then
            sql = sql & " and O_Date between @From_Date and @To_Date "
        Else
            sql = sql & " and I_ID=@I_ID "
        End If
        If T_Client_Filter.Text <> "" Then
            ' The client text is matched as a substring of either the name or the mobile number.
            sql = sql & " And ( Name like '%' + @Client_Filter + '%' or Mobile like '%' + @Client_Filter + '%' ) "
        End If
        If T_Barcode.Text <> "" Then
            sql = sql & " And od.Barcode =@Barcode "
        End If
        sql = sql & " Order by O_Date Desc"
        cmd = New SqlCommand(sql, con)
        ' All five parameters are bound every time; any that the built text does not mention go
        ' unused.
        cmd.Parameters.AddWithValue("@From_Date", DTP_From.Value.Date)
        ' Extending the end date to 23:59:59 takes in the whole last day, so 1st to 5th covers up
        ' to 5th 23:59:59.
        cmd.Parameters.AddWithValue("@To_Date", DTP_To.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.AddWithValue("@I_ID", T_Invoice_Number.Text)
        cmd.Parameters.AddWithValue("@Client_Filter", T_Client_Filter.Text)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        adp = New SqlDataAdapter(cmd)
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds_Lookup)
        Finally
            con.Close()
        End Try
        ' A view of its own each time: Mono's grid does not follow a bound table that is cleared and refilled.
        DG.DataSource = New DataView(ds_Lookup)
        ' These hide the client id, mobile, address and email columns (query fields 6 to 9). They
        ' are hidden from view but still read by the click handler.
        DG.Columns(6).Visible = False
        DG.Columns(7).Visible = False
        DG.Columns(8).Visible = False
        DG.Columns(9).Visible = False
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()


    End Sub

    Private Sub T_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode.KeyPress
        ' Character 39, the single quote, is blocked; every other key is allowed.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        ' Enter runs the same search as the search button.
        If Asc(e.KeyChar) = Keys.Enter Then
            Button1_Click(Nothing, Nothing)
        End If
    End Sub
    Private Sub T_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode.TextChanged

    End Sub
    Private Sub T_Client_Filter_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Client_Filter.KeyPress
        ' Filters the same way as the barcode box: the single quote is blocked and Enter searches.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            Button1_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub Frm_LookUp_Quotation_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Language, layout and hover text are applied before the connection is made.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first entry in the application settings, found by position
        ' rather than by key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

End Class
