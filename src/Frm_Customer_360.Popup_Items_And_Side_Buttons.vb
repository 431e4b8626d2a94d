' Runs the customer 360 form's radial popup items and side buttons. Popup items hide the radial
' menu, pass the client's mobile, name or remarks into other forms, and often start those forms'
' searches directly. Side buttons run parameterized SQL for the current client C_ID through the
' shared con, cmd and adp fields, and most also filter by the DTP_From to DTP_TO range before
' binding the result to DG. Source and Receiver2 record which view is loaded: Source steers
' DG_CellContentClick, and Receiver2 tells B_Show_In_Catalog which kept table to send to the
' catalog. Row_Position follows the selected grid row so the scroll buttons can move it and reuse
' the cell-click handler.
Imports System.Data.SqlClient

Partial Public Class Frm_Customer_360
    Inherits System.Windows.Forms.Form

    Public Delegate Sub FunctionCall()

    Private Sub BB_Cash_Refund1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BB_Cash_Refund1.ItemClick
        RadialMenu1.HidePopup()
        ' The lookup form is tagged with this receiver before its search runs, so it knows the
        ' request came from this client refund flow.
        Frm_LookUp.Receiver = "Client PV"

        ' Mobile is the preferred search key, and Name is used only when Mobile is an empty
        ' string.
        If Mobile <> "" Then

            Frm_LookUp.T_LookUp.Text = Mobile


        Else

            Frm_LookUp.T_LookUp.Text = Name

        End If

        Frm_LookUp.Show()
        ' Calling the search handler directly after Show runs the lookup at once, so the user does
        ' not have to press search.
        Frm_LookUp.B_Search_Click(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        RadialMenu1.HidePopup()
        ' The revoke-invoice form is shown first and then its search handler is called with no
        ' sender, so results load on opening.
        Frm_Operations_Revoke_Invoice.Show()
        Frm_Operations_Revoke_Invoice.B_Search_Click(Nothing, Nothing)
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        Open_Radial()
    End Sub

    Private Sub BB_Cancel_Transaction1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BB_Cancel_Transaction1.ItemClick
        ' The client name is written into the adjustment form before it is shown, so the form
        ' opens already filled for this client.
        Frm_Operations_Adjustment_RV_PV.T_Name.Text = Name
        Frm_Operations_Adjustment_RV_PV.Show()
        RadialMenu1.HidePopup()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Source is set by whichever view last loaded DG. It decides whether the click fills the
        ' sales detail panel, queries repair details, or only hides the panel.
        If Source = "SalesDetails" Then
            P_Details.Visible = True
            ' Every value is read from the first selected row rather than from e. This lets the
            ' scroll buttons call this handler with Nothing arguments.
            T_BARCODE.Text = DG.Item("Barcode", DG.SelectedRows(0).Index).Value.ToString
            t_description.Text = DG.Item("Description", DG.SelectedRows(0).Index).Value.ToString
            T_PRICE.Text = DG.Item("Final_Price", DG.SelectedRows(0).Index).Value.ToString
            T_Remarks.Text = DG.Item("Invoice_Text", DG.SelectedRows(0).Index).Value.ToString

            Try
                ' The Image_DB cell must hold a byte array. A null cell, another type or bytes
                ' that are not an image all land in the Catch, which clears the picture.
                Dim mstream As New System.IO.MemoryStream(CType(DG.Item("Image_DB", DG.SelectedRows(0).Index).Value, [Byte]()))
                PB_Gallery1.BackgroundImage = System.Drawing.Image.FromStream(mstream)
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                mstream.Dispose()
            Catch
                PB_Gallery1.BackgroundImage = Nothing
            End Try
        ElseIf Source = "Repairs" Then
            Try
                P_Details.Visible = False
                ' The query joins the product's detail rows to their supplier for the selected
                ' row's ID, skipping rows flagged deleted. The results fill DG_Details, not DG.
                sql = "select S.Name, Type_Service,Product,Description, Start_Date,
                Weight_Before, Status, Weight_After, Loss, Supplier_Usd, 
            Supplier_Gold, Item_Cost_Price,Item_Selling_Price, Finish_Date from Product_Details P, Suppliers S
         where
         S.ID = p.S_ID 
         and p.P_ID=@P_ID 
            and  p.delete_flag='0'"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@P_ID", DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString)
                adp = New SqlDataAdapter(cmd)
                Dim DS As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DS)
                con.Close()
                DG_Details.DataSource = DS
                DG_Details.Visible = True
                Try
                    Dim mstream As New System.IO.MemoryStream(CType(DG.Item("Image_DB", DG.SelectedRows(0).Index).Value, [Byte]()))
                    PB_Gallery1.BackgroundImage = System.Drawing.Image.FromStream(mstream)
                    PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                    mstream.Dispose()
                Catch
                    PB_Gallery1.BackgroundImage = Nothing
                End Try
            Catch
                ' The nested Try lets the close run whether the failure happened before or after
                ' the connection was opened.
                Try
                    con.Close()
                Catch
                End Try
                P_Details.Visible = False
            End Try

        Else
            P_Details.Visible = False
        End If
        ' Row_Position is updated on every path so the scroll buttons always start from the row
        ' the user last picked.
        Row_Position = DG.SelectedRows(0).Index
    End Sub

    Private Sub B_Scroll_Down_Click(sender As Object, e As EventArgs) Handles BP_Scroll_Down.Click
        ' The outer Try absorbs the out-of-range index past the first or last row. The next row is
        ' selected first, so the selection and Row_Position stay where they were.
        Try
            Try
                DG.FirstDisplayedScrollingRowIndex += 1
            Catch
            End Try
            DG.Rows(Row_Position + 1).Selected = True
            DG.Rows(Row_Position).Selected = False
            Row_Position += 1
            DG_CellContentClick(Nothing, Nothing)
        Catch
        End Try
    End Sub

    Private Sub B_Repairs_Custom_Order_Click(sender As Object, e As EventArgs) Handles B_Repairs_Custom_Order.Click
        ' Setting Source to Repairs makes later clicks on DG load product details instead of sales
        ' details.
        Source = "Repairs"
        DG_Details.Visible = True
        sql = "select p.ID, P.Image_DB,P.Entry_Date,  P.Ref_Number, Qty, Status, 
            Type, Total_Cost_Price, Total_Selling_Price, Counter, Employee,Image_DB from Product P, Clients C where Type='Repair Order' and C.ID = p.Client_ID 
                                   and  p.delete_flag='0' and C.ID=@C_ID
                 and Entry_Date between @From and @To "
        cmd = New SqlCommand(sql, con)
        ' If(C_ID, "") binds an empty string when C_ID is Nothing, so the parameter always carries
        ' a value.
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        ' The picker text is extended to whole-day bounds. For example, From 01/05 and To 03/05
        ' cover 01/05 at 00:00:00 through 03/05 at 11:59:59 PM, so the last day is included.
        cmd.Parameters.AddWithValue("@From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@To", DTP_TO.Text & " 11:59:59 PM")
        adp = New SqlDataAdapter(cmd)
        Dim DS As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DS)
        con.Close()
        DG.DataSource = DS
        ' The grid helper is given the Image_DB column name after binding, and the cast that
        ' follows expects DG.Columns("Image_DB") to be an image column by then.
        Cls_Grid_Picture_Column.Add(DG, "Image_DB")
        DirectCast(DG.Columns("Image_DB"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        'adjust image column's size mode to stretsh
    End Sub

    Private Sub B_Gold_Selling_Click(sender As Object, e As EventArgs) Handles B_Gold_Selling.Click
        ' DataSource is cleared before each removal so the grid's columns can be changed. Each
        ' removal has its own Try, so a missing column does not stop the next step.
        Try
            DG.DataSource = Nothing
            DG.Columns.RemoveAt(0)
        Catch
        End Try
        Try
            DG.DataSource = Nothing
            ' After the first removal the remaining columns shift left, so index 1 here refers to
            ' the column that started at index 2.
            DG.Columns.RemoveAt(1)
        Catch
        End Try
        ' The query lists the client's gold purchase detail lines by value date, newest line ID
        ' first, and skips header or detail rows flagged deleted.
        sql = "  Select  GP.Modified_By as [Employee],GPP.Entry_Date, GPP.Stock_Type, GPP.Weight,  GPP.Buying_Price_Grams, 
            GPP.Buying_Price,GPP.Other_Buying_Price,GPP.Revenue, GPP.Description,
                gpp.Remarks,GPP.Piece_Weight 
                FROM Clients C, Gold_Purchase_Details GPP ,Gold_Purchase GP
    where 1=1 and GP.c_id =@C_ID and GP.ID=GPP.GP_ID and GP.Delete_Flag='0' and GP.C_ID=C.ID
            and  GPP.value_date between @From and @To 
        and  gpp.delete_flag='0' order by GPP.ID desc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        cmd.Parameters.AddWithValue("@From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@To", DTP_TO.Text & " 11:59:59 PM")
        adp = New SqlDataAdapter(cmd)
        Dim DS As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DS)
        con.Close()
        DG.DataSource = DS
        ' Index 1 is Entry_Date, the second selected column, when the grid holds only this query's
        ' columns.
        DG.Columns(1).Width = 120

    End Sub

    Private Sub L_Remarks_Click(sender As Object, e As EventArgs) Handles L_Remarks.Click

    End Sub

    Private Sub B_Scroll_Up_Click(sender As Object, e As EventArgs) Handles BP_Scroll_Up.Click
        Try
            Try
                ' This is the mirror of scrolling down. At row 0 the index -1 throws before any
                ' selection changes, so Row_Position stays at 0.
                DG.FirstDisplayedScrollingRowIndex -= 1
            Catch
            End Try
            DG.Rows(Row_Position - 1).Selected = True
            DG.Rows(Row_Position).Selected = False
            Row_Position -= 1
            DG_CellContentClick(Nothing, Nothing)
        Catch
        End Try
    End Sub

    Private Sub PB_Gallery1_Click(sender As Object, e As EventArgs) Handles PB_Gallery1.Click

    End Sub

    Private Sub Panel3_Click(sender As Object, e As EventArgs) Handles Panel3.Click
        Open_Radial()
    End Sub

    Private Sub B_Collection_Remaining_Items_Click(sender As Object, e As EventArgs) Handles B_Collection_Remaining_Items.Click
        ' Receiver2 tells B_Show_In_Catalog to read dsCOL. The table is a field rather than a
        ' local so that button can reuse these rows.
        Receiver2 = "Collection Matching"
        DG_Details.Visible = False
        ' The query offers in-stock items from collections the client bought from in the date
        ' range, excluding stones. The second subquery has no date filter, so any barcode the
        ' client ever bought is left out.
        sql = " select Barcode,Collection,Category,Description,Qty,G_Stock_Type,Model,Image_DB,External_Ref_Number as [External Ref#]
         from inventory 
         where Collection IN (

            select  distinct I.Collection
            from Order_Main O, Order_Details OD,Clients C, Inventory I where  I.ID= od.Stock_ID and C.ID=O.C_ID 
            and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type <>'Stones'
            and Od.Entry_Date between @From and @To  
            and od.delete_Flag='0' and C.ID=@C_ID and I.Collection <> '' 
            ) 
        and Delete_Flag='0' and Qty >0
        AND Barcode NOT IN (

            select  distinct I.Barcode
            from Order_Main O, Order_Details OD,Clients C, Inventory I where  I.ID= od.Stock_ID and C.ID=O.C_ID 
            and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type <>'Stones'
             and od.delete_Flag='0' and C.ID=@C_ID and I.Collection <> '' 
            ) "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        cmd.Parameters.AddWithValue("@From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@To", DTP_TO.Text & " 11:59:59 PM")
        adp = New SqlDataAdapter(cmd)
        ' dsCOL is cleared first because Fill appends, and old rows would otherwise mix with the
        ' new results.
        dsCOL.Clear()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsCOL)
        con.Close()
        DG.DataSource = dsCOL
        Cls_Grid_Picture_Column.Add(DG, "Image_DB")
        DG.Columns("Image_DB").Width = 80
        Try
            DirectCast(DG.Columns("Image_DB"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        Catch
        End Try
        B_Show_In_Catalog.Visible = True
    End Sub

    Private Sub B_Show_In_Catalog_Click(sender As Object, e As EventArgs) Handles B_Show_In_Catalog.Click
        Frm_Reports_Inventory_Catalog.Show()
        RadialMenu1.HidePopup()
        ' Receiver2 picks which kept result table is sent. If none of the three values match, no
        ' barcodes are added and the catalog still loads.
        If Receiver2 = "Collection Matching" Then

            If dsCOL.Rows.Count > 0 Then
                ' The loop runs up to Rows.Count, but the Exit For at index Count - 1 ends it
                ' after the last row. Each barcode is placed in the catalog's text box and added
                ' one at a time.
                For i = 0 To dsCOL.Rows.Count
                    Frm_Reports_Inventory_Catalog.T_Catalog_Barcode.Text = dsCOL.Rows(i)("Barcode").ToString
                    Frm_Reports_Inventory_Catalog.B_Add_Multiple_Barcode_Click(Nothing, Nothing)
                    If i = dsCOL.Rows.Count - 1 Then Exit For
                Next
            End If

        ElseIf Receiver2 = "Price Matching" Then

            If dsAVGSpent.Rows.Count > 0 Then
                For i = 0 To dsAVGSpent.Rows.Count
                    Frm_Reports_Inventory_Catalog.T_Catalog_Barcode.Text = dsAVGSpent.Rows(i)("Barcode").ToString
                    Frm_Reports_Inventory_Catalog.B_Add_Multiple_Barcode_Click(Nothing, Nothing)
                    If i = dsAVGSpent.Rows.Count - 1 Then Exit For
                Next
            End If
        ElseIf Receiver2 = "Client Wishlist" Then
            If dsWish.Rows.Count > 0 Then
                For i = 0 To dsWish.Rows.Count
                    Frm_Reports_Inventory_Catalog.T_Catalog_Barcode.Text = dsWish.Rows(i)("Barcode").ToString
                    Frm_Reports_Inventory_Catalog.B_Add_Multiple_Barcode_Click(Nothing, Nothing)
                    If i = dsWish.Rows.Count - 1 Then Exit For
                Next
            End If
        End If
        ' These settings limit the catalog to quantity above zero and to the barcodes just added,
        ' and then the catalog is loaded.
        Frm_Reports_Inventory_Catalog.RB_QTY_Greater_Zero.Checked = True
        Frm_Reports_Inventory_Catalog.CB_Load_Filetered_Barcodes.Checked = True
        Frm_Reports_Inventory_Catalog.B_Load_Catalog_Click(Nothing, Nothing)
    End Sub

    Private Sub B_Client_Wishlist_Click(sender As Object, e As EventArgs) Handles B_Client_Wishlist.Click
        Receiver2 = "Client Wishlist"
        DG_Details.Visible = False
        ' Unlike the other item views, this one has no date range and no quantity filter. It
        ' returns every inventory row whose barcode is on the client's active wishlist.
        sql = " select Barcode,Collection,Category,Description,Qty,G_Stock_Type,Model,Image_DB,External_Ref_Number as [External Ref#]
         from inventory 
         where Barcode IN (

            select  Barcode From Clients_Wishlist where delete_flag=0 and C_ID = @C_ID) "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        adp = New SqlDataAdapter(cmd)
        dsWish.Clear()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsWish)
        con.Close()
        DG.DataSource = dsWish
        Cls_Grid_Picture_Column.Add(DG, "Image_DB")
        DG.Columns("Image_DB").Width = 80
        Try
            DirectCast(DG.Columns("Image_DB"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        Catch
        End Try
        B_Show_In_Catalog.Visible = True
    End Sub

    Private Sub B_Suggest_Items_Click(sender As Object, e As EventArgs) Handles B_Suggest_Items.Click

        Receiver2 = "Price Matching"

        DG_Details.Visible = False
        ' The range is the tot/avg ratio plus or minus 10 percent. For example, tot 5000 and avg 5
        ' give 1000, so Min is 900 and Max is 1100.
        Dim Min As String = tot / avg - ((tot / avg) * 0.1)
        Dim Max As String = tot / avg + ((tot / avg) * 0.1)
        ' Only Diamond PO and Gold PO stock in that price range is offered, limited to items in
        ' stock whose barcode the client has not already ordered.
        sql = " select Barcode,Category,Description,T_Total_Selling,Qty,G_Stock_Type,Model,Image_DB,External_Ref_Number as [External Ref#]
         from inventory where Inventory_Type IN ('Diamond PO','Gold PO') and T_Total_Selling Between @Min and @Max
            and Barcode not in (Select barcode from order_Details where C_ID = @C_ID and delete_Flag='0' )  and qty >0           "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Min", Min)
        cmd.Parameters.AddWithValue("@Max", Max)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        adp = New SqlDataAdapter(cmd)
        dsAVGSpent.Clear()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsAVGSpent)
        con.Close()
        DG.DataSource = dsAVGSpent
        Cls_Grid_Picture_Column.Add(DG, "Image_DB")
        DG.Columns("Image_DB").Width = 80
        Try
            DirectCast(DG.Columns("Image_DB"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        Catch
        End Try
        B_Show_In_Catalog.Visible = True
    End Sub

    Private Sub B_Loyalty_Points_Click(sender As Object, e As EventArgs) Handles B_Loyalty_Points.Click
        ' Rows are ordered by ascending ID, so Balance_Before and Balance_After read in the order
        ' the entries were recorded.
        sql = " Select Entry_Date, Modified_By, Transaction_Type, Ref_ID, Amount, Balance_Before, Balance_After
FROM    Loyalty_History 
              Where Entry_Date between @From and @To 
                    and C_ID=@C_ID
            Order by ID Asc  "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@To", DTP_TO.Text & " 11:59:59 PM")
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim DS As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DS)
        con.Close()
        DG.DataSource = DS

    End Sub

    Private Sub BB_Revoke_Repair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BB_Revoke_Repair.ItemClick
        Frm_Operations_Return_Production_Maintenance_Order.Show()
    End Sub

    Private Sub L_Remarks_DoubleClick(sender As Object, e As EventArgs) Handles L_Remarks.DoubleClick
        ' The remarks form is tagged with this receiver and given the current label text before it
        ' opens, so it starts from the existing remarks.
        Frm_Customer_Remarks.Receiver = "Client 360"
        Frm_Customer_Remarks.T_Remarks.Text = L_Remarks.Text
        Frm_Customer_Remarks.Show()
    End Sub

    Private Sub PB_Gallery1_DoubleClick(sender As Object, e As EventArgs) Handles PB_Gallery1.DoubleClick
        Try
            ' The enlarge form is tagged with 360 before it is shown. The Try keeps any failure
            ' while opening it from reaching this form.
            Frm_Popup_Enlarge_Image.receiver = "360"
            Frm_Popup_Enlarge_Image.Show()
        Catch
        End Try
    End Sub
End Class
