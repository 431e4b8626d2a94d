' Fills a return form with three views of the data. The first is the still-returnable lines of a
' sale, chosen by Entry_Date and shown in DG_Buffer. The second is the lines already returned for
' Return_Date and the warehouse in CB_Warehouse, shown in DG_Return_Details. The third is the
' summed totals of those returns, written to the total text boxes. All three methods share the
' form fields sql, cmd, adp and con, and open and close con around each fill. After binding,
' columns are hidden partly by name and partly by position, so those positions follow the column
' order of each SELECT.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Return
    Inherits System.Windows.Forms.Form

    Public Sub load_Order_Charge_Details()
        ' Keeps an order line only while something is left to return: stones need Carat_R > 0 and
        ' every other type needs Qty_R > 0. For example, a ring with Qty_R 0 is left out, and a
        ' stone with Carat_R 0.5 is shown.
        sql = " select Barcode,ID,Description as [ITEM],Price ,Qty_R as [QTY Remaining],
            Qty as [QTY Original],
                TOTAL_PRICE as [TOTAL PRICE],Item_Discount,Final_Price,Stock_ID,
Stock_Type,Weight_Gold,Weight_Silver,
                Weight_Diamond_A,Weight_Diamond_B,Weight_OS,Inventory_Type,
Barcode,Cost_Price as [Cost_Price],
                    Item_Type,Gold_Ounce,Warehouse,Money_Selling_Price,Weight_995,
                VAT_Percentage,VAT_Amount, 
(Select External_Ref_Number From Inventory where ID =Order_Details.Stock_ID) as [External_Ref_Number], 
(Select Image_DB From Inventory where ID =Order_Details.Stock_ID) as [Image],Carat_R
                FROM Order_Details where delete_flag='0' 
and Entry_Date=@Entry_Date 
and ((Qty_R >0   and Inventory_Type<>'Stones') or (Carat_R >0 and Inventory_Type='Stones')) 
order by ID asc"
        cmd = New SqlCommand(sql, con)
        ' Passes an empty string when Entry_Date is Nothing, because SqlClient treats a parameter
        ' whose value is Nothing as not supplied and the query would fail.
        cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, String.Empty))
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable
        ' Finally closes con even when Open or Fill throws; the exception still reaches the
        ' caller.
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG_Buffer.DataSource = dt
        ' Mono's grid makes no column for a byte() field (Windows makes an image column) and can't show a NULL one: add it empty.
        Cls_Grid_Picture_Column.Add(DG_Buffer, "Image")
        DG_Buffer.RowTemplate.Height = 150
        DG_Buffer.Columns(0).Width = 120
        DG_Buffer.Columns("ITEM").Width = 250

        DG_Buffer.Columns("Image").Width = 180

        DG_Buffer.Columns("Weight_Silver").Visible = False
        DG_Buffer.Columns("Weight_Diamond_B").Visible = False
        DG_Buffer.Columns("Weight_OS").Visible = False
        ' These indexes count columns in the grid's order, so adding or moving a field in the
        ' SELECT changes which columns get hidden.
        DG_Buffer.Columns(11).Visible = False
        DG_Buffer.Columns(2).Visible = False
        DG_Buffer.Columns(10).Visible = False
        DG_Buffer.Columns(18).Visible = False

        DG_Buffer.Columns("TOTAL PRICE").DefaultCellStyle.Format = "N2"
        DG_Buffer.Columns("Price").DefaultCellStyle.Format = "N2"
        ' The cast throws unless the Image column is a DataGridViewImageColumn at this point.
        CType(DG_Buffer.Columns("Image"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        ' If no items remain open, row 0 does not exist. The labels are then hidden.
        Try
            ' Reads the cell at column index 21 of the first row. A DBNull value turns into an
            ' empty string and does not throw.
            L_Sold.Text = "Sold at Gold Ounce Price:" & DG_Buffer.Item(21, 0).Value.ToString.Trim
            L_Sold.Visible = True
            L_Current.Text = "Current Gold Ounce Price:" & Frm_Main.Gold_Ounce
            L_Current.Visible = True
        Catch ex As Exception
            L_Sold.Visible = False
            L_Current.Visible = False
        End Try

        ' Counts stone lines whether or not any carats remain. An order whose only stone has
        ' Carat_R 0 still shows P_Carat.
        sql = " select Count(ID)   FROM Order_Details where delete_flag='0' 
and Entry_Date=@Entry_Date 
and Inventory_Type='Stones' 
"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, String.Empty))
        adp = New SqlDataAdapter(cmd)
        Dim dt1 = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        ' COUNT always returns exactly one row, so Rows(0) exists even when nothing matches.
        If dt1.Rows(0).ItemArray(0) > 0 Then
            P_Carat.Visible = True
        Else
            P_Carat.Visible = False
        End If
    End Sub

    Public Sub load_Order_Return_Details()
        ' Each line is taken from one of three branches chosen by Inventory_Type. Ordinary items
        ' join Inventory for the image and the two external IDs. Stones join Stones_Inventory and
        ' get empty strings for those IDs. Service lines have no inventory join and get a fixed
        ' varbinary image. Lines whose Inventory_Type is NULL fail every branch, and an ordinary
        ' line whose Stock_ID has no Inventory row is dropped by the join.
        sql = " select ord.ID,od.Barcode,ord.DESCRIPTION,ord.PRICE,ord.Qty,
ord.TOTAL_PRICE,ord.ITEM_DISCOUNT ,ord.FINAL_PRICE, od.Inventory_Type,
od.Item_Type,ord.Stock_Id,od.Weight_Gold,od.Weight_Silver,OD_ID,ord.Warehouse,od.Vat_Percentage,od.Vat_Amount,od.warehouse as [Sold_Warehouse],Weight_Diamond_A,
ord.Weight_995,ord.Returned_Carat as [Returned_Carat], I.Shopify_Product_ID, I.Shopify_Variant_ID, I.Image_DB
from Order_Return_Details ord, order_Details od, Inventory I  where ord.OD_ID =od.ID and od.Stock_ID=I.ID
and ord.Entry_Date =@Return_Date and ord.Warehouse=@Warehouse and ord.delete_flag='0' and od.Inventory_Type Not in ('Stones', 'Service')
union all 
select ord.ID,od.Barcode,ord.DESCRIPTION,ord.PRICE,ord.Qty,
ord.TOTAL_PRICE,ord.ITEM_DISCOUNT ,ord.FINAL_PRICE, od.Inventory_Type,
od.Item_Type,ord.Stock_Id,od.Weight_Gold,od.Weight_Silver,OD_ID,ord.Warehouse,od.Vat_Percentage,od.Vat_Amount,od.warehouse as [Sold_Warehouse],Weight_Diamond_A,
ord.Weight_995,ord.Returned_Carat as [Returned_Carat], '', '',I.Image_DB
from Order_Return_Details ord, order_Details od, Stones_Inventory I  where ord.OD_ID =od.ID and od.Stock_ID=I.ID
and ord.Entry_Date =@Return_Date and ord.Warehouse=@Warehouse
and ord.delete_flag='0' and od.Inventory_Type= 'Stones'
union all 
select ord.ID,od.Barcode,ord.DESCRIPTION,ord.PRICE,ord.Qty,
ord.TOTAL_PRICE,ord.ITEM_DISCOUNT ,ord.FINAL_PRICE, od.Inventory_Type,
od.Item_Type,ord.Stock_Id,od.Weight_Gold,od.Weight_Silver,OD_ID,ord.Warehouse,od.Vat_Percentage,od.Vat_Amount,od.warehouse as [Sold_Warehouse],Weight_Diamond_A,
ord.Weight_995,ord.Returned_Carat as [Returned_Carat], '', '', CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max))
from Order_Return_Details ord, order_Details od  where ord.OD_ID =od.ID  
and ord.Entry_Date =@Return_Date and ord.Warehouse=@Warehouse
and ord.delete_flag='0' and od.Inventory_Type= 'Service'
order by ord.ID asc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Return_Date", If(Return_Date, String.Empty))
        ' The warehouse filter is whatever text the combo shows at call time, so the caller must
        ' set CB_Warehouse first.
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Return_Details.DataSource = dt
        Cls_Grid_Picture_Column.Add(DG_Return_Details, "Image_DB")
        ' Once any returned line exists, the warehouse is locked. With none, it stays editable
        ' unless Gen_Update_Warehouse is "OFF" and Dynamic_Warehouse is not 1. For example, "OFF"
        ' with 0 disables it, while "OFF" with 1 enables it.
        If dt.Rows.Count > 0 Then
            CB_Warehouse.Enabled = False
        Else
            If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
                CB_Warehouse.Enabled = False
            Else
                CB_Warehouse.Enabled = True
            End If
        End If

        ' Final prices show with no decimals.
        DG_Return_Details.Columns("FINAL_PRICE").DefaultCellStyle.Format = "N0"
        CType(DG_Return_Details.Columns("Image_DB"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        ' Positional indexes follow the union's column order, like the ones in DG_Buffer.
        DG_Return_Details.Columns(1).Visible = False
        DG_Return_Details.Columns("Weight_995").Visible = False
        DG_Return_Details.Columns(11).Visible = False
        DG_Return_Details.Columns(14).Visible = False
        DG_Return_Details.Columns("Shopify_Product_ID").Visible = False
        DG_Return_Details.Columns("Shopify_Variant_ID").Visible = False
    End Sub

    Public Sub Load_Return_Sum()
        Try
            ' The last column adds VAT to the summed final price. Each sum is 0 when no rows
            ' match.
            sql = " select isnull(sum(final_price),0), isnull(Sum(Weight_995),0),
        isnull(Sum(Money_Selling_Price),0),isnull(Sum(VAT_Amount),0),
                        isnull(sum(final_price),0)+isnull(sum(VAT_Amount),0)  
                from Order_Return_Details where Entry_Date =@Return_Date and Warehouse=@Warehouse and delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Return_Date", If(Return_Date, String.Empty))
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' With no matching rows the SUMs come back as 0. If the query fails, the empty Catch
            ' leaves every total box showing its previous value.
            T_Total.Text = dt.Rows(0).ItemArray(0)
            ' Dividing by 100, rounding to two places and multiplying back rounds to a whole unit.
            ' For example, 1234.567 becomes 12.34567, then 12.35, then 1235. The Text string is
            ' converted to Double using the current culture.
            T_Total.Text = Math.Round(T_Total.Text / 100, 2) * 100
            T_Total_Gold_995.Text = dt.Rows(0).ItemArray(1)
            ' The other totals keep two decimals, so 12.3456 becomes 12.35.
            T_Total_Gold_995.Text = Math.Round(CDbl(T_Total_Gold_995.Text), 2)
            T_Total_Money.Text = dt.Rows(0).ItemArray(2)
            T_Total_Money.Text = Math.Round(CDbl(T_Total_Money.Text), 2)

            T_Total_VAT.Text = dt.Rows(0).ItemArray(3)
            T_Total_VAT.Text = Math.Round(CDbl(T_Total_VAT.Text), 2)

            T_Total_TTC.Text = dt.Rows(0).ItemArray(4)
            T_Total_TTC.Text = Math.Round(CDbl(T_Total_TTC.Text), 2)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub T_Discount_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Marks every key as handled, so typing never changes the discount box.
        e.Handled = True
    End Sub

End Class
