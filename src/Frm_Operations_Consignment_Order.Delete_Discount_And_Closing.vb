' Handles three actions on a consignment order's item grid (DG_Details), plus form closing and
' loading a header grid. Deleting an item soft-deletes the detail row, returns its quantity,
' weight or carats to the matching stock table, and writes an audit row. Setting a discount checks
' the entered percentage against the row's default and the client's limit, then rewrites the
' detail row's price, VAT and unit price. Closing the form either stamps the client on the order
' header or soft-deletes an order with no rows. All methods share form-level fields for the
' connection, command, adapter, SQL text, stock id and inventory/item type, so a call overwrites
' what the previous one left in them.
Imports System.Data.SqlClient
Imports System.Globalization
Partial Public Class Frm_Operations_Consignment_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the selected detail row and puts its stock back, all inside one transaction, so
    ''' either every write lands or none do. Which stock table is updated, and how, depends on the
    ''' form-level Inventory_Type and Item_Type.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles B_Delete_Item.Click
        Dim myMsg = "Are you sure you want to Delete the Selected Entry ?"
        Dim buttons = vbYesNo + vbCritical + vbDefaultButton2
        Dim myTitle = "Confirm Delete !"
        Dim answer = Cls_Other_Functions.LocalizedMsgBox(myMsg, buttons, myTitle)
        If answer = MsgBoxResult.Yes Then
            Try
                ' Cleared first so the catch block rolls back only a transaction begun in this
                ' call, not one left over from an earlier one.
                transaction = Nothing
                If con.State = ConnectionState.Closed Then
                    con.Open()
                End If
                transaction = con.BeginTransaction()
                ' Reset to success here; the catch block sets it to "1" and the check after the
                ' Try uses it to decide whether to refresh the grid.
                Transaction_Failed = "0"
                sql = " Update Consignment_Details set Delete_Flag='1',Delete_Date=@Delete_Date,Delete_User =@Delete_User,Modified_By=@Modified_By where ID= @ID"
                ' The detail row is only flagged as deleted, not removed, and records who deleted
                ' it and when.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Delete_Date", SqlDbType.VarChar).Value = CStr(Now())
                cmd.Parameters.Add("@Delete_User", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper()
                cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper()
                ' Column 1 of the first selected row holds the detail ID. If no row is selected,
                ' SelectedRows(0) throws, and the catch path rolls back.
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Details.Item(1, DG_Details.SelectedRows(0).Index).Value.ToString
                ' Every command on a connection with an open SqlTransaction must be enlisted in
                ' it, or SqlClient refuses to run it; each command below repeats this.
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                ' Single-piece stock from the three purchase-order types gets only its quantity
                ' back, taken from grid column 6.
                If (Inventory_Type = "Purchase Order" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO") And Item_Type = "Piece" Then
                    sql = "Update Inventory set Qty= QTY +@Qty where ID=@Stock_Id"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = CDec(DG_Details.Item(6, DG_Details.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.Add("@Stock_Id", SqlDbType.VarChar).Value = If(Stock_Id, "")
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                ElseIf Inventory_Type = "Purchase Order" And Item_Type = "Bulk" Then
                    sql = "Update Inventory set 
                Qty= QTY +@Qty, 
                G_Weight_Gold= G_Weight_Gold +@Weight
                where ID=@Stock_Id"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = CDec(DG_Details.Item(6, DG_Details.SelectedRows(0).Index).Value.ToString)
                    ' The returned weight is the sum of the three metal fields; for example, gold
                    ' 2.5, silver 1 and platinum 0 return 3.5.
                    cmd.Parameters.Add("@Weight", SqlDbType.Float).Value = CDbl(Gold_Weight) + CDbl(Silver_Weight) + CDbl(Platinum_Weight)
                    cmd.Parameters.Add("@Stock_Id", SqlDbType.VarChar).Value = If(Stock_Id, "")
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                ElseIf Inventory_Type = "Production" Then
                    sql = "Update Inventory set Qty= QTY +@Qty where ID=@Stock_Id"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Qty", SqlDbType.Decimal).Value = CDec(DG_Details.Item(6, DG_Details.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.Add("@Stock_Id", SqlDbType.VarChar).Value = If(Stock_Id, "")
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                ElseIf Inventory_Type = "Stones" Then
                    sql = "Select NoStones_Flag,barcode From Stones_Inventory where ID=@Stock_Id "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Stock_Id", SqlDbType.VarChar).Value = If(Stock_Id, "")
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    ' Expects the stock row to exist; with no row, Rows(0) throws and the whole
                    ' delete is rolled back.
                    NoStones_Flag = dt.Rows(0).ItemArray(0).ToString.Trim
                    Barcode = dt.Rows(0).ItemArray(1).ToString.Trim
                    ' Flag "1" means only carats are tracked for this stock row, so the stone
                    ' count is left alone and the audit row records "No Count".
                    If NoStones_Flag = "1" Then
                        sql = "Update Stones_Inventory set
                Carat= Carat +@Carat
                 where ID=@Stock_Id"
                        cmd = New SqlCommand(sql, con)
                        ' The carats returned are the sum of grid columns 15, 16 and 17; for
                        ' example, 0.5 + 0.25 + 0 gives 0.75.
                        cmd.Parameters.Add("@Carat", SqlDbType.Float).Value = CDbl(DG_Details.Item(15, DG_Details.SelectedRows(0).Index).Value.ToString) + CDbl(DG_Details.Item(16, DG_Details.SelectedRows(0).Index).Value.ToString) + CDbl(DG_Details.Item(17, DG_Details.SelectedRows(0).Index).Value.ToString)
                        cmd.Parameters.Add("@Stock_Id", SqlDbType.VarChar).Value = If(Stock_Id, "")
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        'Get Balance
                        sql = "Select Carat,Stones_Qty from Stones_Inventory where id =@Stock_Id "
                        ' Read inside the same transaction, after the update, so the balances
                        ' logged include the carats just returned.
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Stock_Id", SqlDbType.VarChar).Value = If(Stock_Id, "")
                        adp = New SqlDataAdapter(cmd)
                        Dim dt1 As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt1)
                        Dim Carat_Balance As String = dt1.Rows(0).Item("Carat")
                        Dim Stones_Qty_Balance As String = dt1.Rows(0).Item("Stones_Qty")

                        ' The gems audit row records the returned carats and the resulting
                        ' balances against the stone barcode, with the client name as description.
                        sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
                        cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper()
                        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Client_Name.Text
                        cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Consignment Order Delete"
                        cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = CStr(CDbl(DG_Details.Item(15, DG_Details.SelectedRows(0).Index).Value.ToString) + CDbl(DG_Details.Item(16, DG_Details.SelectedRows(0).Index).Value.ToString) + CDbl(DG_Details.Item(17, DG_Details.SelectedRows(0).Index).Value.ToString))
                        cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = "No Count"
                        cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Carat_Balance
                        cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Qty_Balance
                        cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    Else
                        ' Counted stones get both their carats and their stone count (grid column
                        ' 6) back.
                        sql = "Update Stones_Inventory set
                Carat= Carat +@Carat, 
                Stones_Qty=Stones_Qty+@Stones_Qty 
                where ID=@Stock_Id"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Carat", SqlDbType.Float).Value = CDbl(DG_Details.Item(15, DG_Details.SelectedRows(0).Index).Value.ToString) + CDbl(DG_Details.Item(16, DG_Details.SelectedRows(0).Index).Value.ToString) + CDbl(DG_Details.Item(17, DG_Details.SelectedRows(0).Index).Value.ToString)
                        cmd.Parameters.Add("@Stones_Qty", SqlDbType.Decimal).Value = CDec(DG_Details.Item(6, DG_Details.SelectedRows(0).Index).Value.ToString)
                        cmd.Parameters.Add("@Stock_Id", SqlDbType.VarChar).Value = If(Stock_Id, "")
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        'Get Balance
                        sql = "Select Carat,Stones_Qty from Stones_Inventory where id =@Stock_Id "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Stock_Id", SqlDbType.VarChar).Value = If(Stock_Id, "")
                        adp = New SqlDataAdapter(cmd)
                        Dim dt2 As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt2)
                        Dim Carat_Balance As String = dt2.Rows(0).Item("Carat")
                        Dim Stones_Qty_Balance As String = dt2.Rows(0).Item("Stones_Qty")

                        sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
                        cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper()
                        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Client_Name.Text
                        cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Consignment Order Delete"
                        cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = CStr(CDbl(DG_Details.Item(15, DG_Details.SelectedRows(0).Index).Value.ToString) + CDbl(DG_Details.Item(16, DG_Details.SelectedRows(0).Index).Value.ToString) + CDbl(DG_Details.Item(17, DG_Details.SelectedRows(0).Index).Value.ToString))
                        ' Unlike the carat-only branch, the stone count logged is the grid
                        ' quantity.
                        cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = DG_Details.Item(6, DG_Details.SelectedRows(0).Index).Value.ToString
                        cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Carat_Balance
                        cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Qty_Balance
                        cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                End If
                ' Reads the stock row's quantity and bulk weight after the return, for the
                ' inventory audit and the website sync. Any failure here is ignored, which leaves
                ' Stock_Qty_Now and Bulk_Weight at whatever they held before.
                Try
                    sql = "Select Qty,G_Weight_Gold from Inventory where ID=@Stock_Id "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Stock_Id", SqlDbType.VarChar).Value = If(Stock_Id, "")
                    adp = New SqlDataAdapter(cmd)
                    Dim dts As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dts)
                    Stock_Qty_Now = dts.Rows(0).ItemArray(0)
                    Bulk_Weight = dts.Rows(0).ItemArray(1)
                Catch ex As Exception

                End Try
                ' Only the piece and bulk purchase-order cases write an inventory audit row;
                ' Production and Stones write none here.
                If (Inventory_Type = "Purchase Order" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO") And Item_Type = "Piece" Then
                    'Add set data for audit table
                    sql = "Insert into inventory_Audit_log (Warehouse,Employee,Barcode, Description, Qty,
                Entry_Date, Source,Client,Weight_Gold,Weight_Silver,Weight_Platinum
                ,Stock_Qty) values (  @Warehouse,@Employee,@Barcode,
                 @Description,
                 @Qty,@Entry_Date,
                 'Delete at Consignment Order',@Client,@Weight_Gold,
                 @Weight_Silver,@Weight_Platinum,@Stock_Qty)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
                    cmd.Parameters.Add("@Employee", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text
                    cmd.Parameters.Add("@Barcode", SqlDbType.VarChar).Value = DG_Details.Item(3, DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Details.Item(4, DG_Details.SelectedRows(0).Index).Value.ToString
                    ' The quantity is logged as text with a leading minus; for example, grid
                    ' quantity "2" is logged as "-2".
                    cmd.Parameters.Add("@Qty", SqlDbType.VarChar).Value = "-" & DG_Details.Item(6, DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.VarChar).Value = CStr(Now)
                    ' Apostrophes in the client name are turned into spaces before logging.
                    cmd.Parameters.Add("@Client", SqlDbType.NVarChar).Value = Replace(T_Client_Name.Text, "'", " ")
                    cmd.Parameters.Add("@Weight_Gold", SqlDbType.VarChar).Value = DG_Details.Item(13, DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Weight_Silver", SqlDbType.VarChar).Value = DG_Details.Item(14, DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Weight_Platinum", SqlDbType.VarChar).Value = DG_Details.Item(15, DG_Details.SelectedRows(0).Index).Value.ToString
                    ' Logs the stock quantity read back after the return, or an empty string if
                    ' none was read.
                    cmd.Parameters.Add("@Stock_Qty", SqlDbType.VarChar).Value = If(Stock_Qty_Now, "")
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    'On require update stock qty for shopify
                    If Frm_Main.Sync_Website_Qty = "1" Then
                        ' Website sync runs only when URL, key and secret are all non-empty and
                        ' syncing is switched on in Frm_Main.
                        If Not (Frm_Main.Website_Integration_URL = "" Or Frm_Main.Website_Integration_key = "" Or Frm_Main.Website_Integration_Secret = "") Then
                            If Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
                                ' Only rows linked to a Shopify variant are pushed.
                                If DG_Details.Item("Shopify_Variant_ID", DG_Details.SelectedRows(0).Index).Value.ToString <> "" Then
                                    ' Sends the new stock quantity as an integer. CInt rounds to
                                    ' the nearest whole number, with halves going to the even one,
                                    ' so 2.5 becomes 2. The call runs before the commit below.
                                    Cls_Other_Functions.UpdateVariantQuantity(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, DG_Details.Item("Shopify_Variant_ID", DG_Details.SelectedRows(0).Index).Value.ToString, CInt(Stock_Qty_Now))
                                End If
                            ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then
                            End If
                        End If
                    End If
                ElseIf Inventory_Type = "Purchase Order" And Item_Type = "Bulk" Then
                    'Add set data for audit table
                    sql = "Insert into inventory_Audit_log (G_Weight_Gold,Warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client,Weight_Gold,
                Stock_Qty) values (  @G_Weight_Gold,@Warehouse,@Employee,@Barcode,
                 @Description,
                 @Qty,@Entry_Date,
                 'Delete at Consignment Order',@Client,@Weight_Gold,@Stock_Qty )"
                    ' For bulk stock, G_Weight_Gold logs the form's Gold_Weight, while Weight_Gold
                    ' logs the bulk weight read back after the return.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@G_Weight_Gold", SqlDbType.VarChar).Value = If(Gold_Weight, "")
                    cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
                    cmd.Parameters.Add("@Employee", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text
                    cmd.Parameters.Add("@Barcode", SqlDbType.VarChar).Value = DG_Details.Item(3, DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Details.Item(4, DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Qty", SqlDbType.VarChar).Value = "-" & DG_Details.Item(6, DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.VarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Client", SqlDbType.NVarChar).Value = Replace(T_Client_Name.Text, "'", " ")
                    cmd.Parameters.Add("@Weight_Gold", SqlDbType.VarChar).Value = If(Bulk_Weight, "")
                    cmd.Parameters.Add("@Stock_Qty", SqlDbType.VarChar).Value = If(Stock_Qty_Now, "")
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
                ' Commits only after every branch's writes have run.
                transaction.Commit()
            Catch ex As Exception
                If transaction IsNot Nothing Then
                    ' Undoes the soft delete and any stock return made before the failure.
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                ' Marks the failure so the grid is not reloaded or cleared below.
                Transaction_Failed = "1"
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Finally
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try
            ' On success, reloads the items and resets the result grid and split-discount panel,
            ' so the deleted row disappears.
            If Transaction_Failed = "0" Then
                Load_Order_Items()
                Clear_Grid_Result()
                P_Split_Item_Discount.Visible = False
            End If
            ' The discount panel is hidden after any confirmed delete, whether it succeeded or
            ' failed.
            P_Discount.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the typed discount and new price to the selected detail row, after checking the
    ''' discount against the row's default and the client's limit.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles B_Set_Discount.Click
        Dim myMsg = "Are you sure you want to Update the Selected Entry ?"
        Dim buttons = vbYesNo + vbCritical + vbDefaultButton2
        Dim myTitle = "Confirm Update !"
        Dim answer = Cls_Other_Functions.LocalizedMsgBox(myMsg, buttons, myTitle)
        If answer = MsgBoxResult.Yes Then
            ' Grid column 38 holds the item's default discount. Empty values for it and for the
            ' client discount count as 0, meaning no limit from that source.
            Default_Discount = DG_Details.Item(38, DG_Details.SelectedRows(0).Index).Value.ToString
            If Default_Discount = "" Then
                Default_Discount = "0"
            End If
            If Client_Discount = "" Then
                Client_Discount = "0"
            End If
            ' Limits apply only in "ALLOWED DISC" mode with exceeding switched off. A discount
            ' above a non-zero default passes only if a non-zero client limit covers it; any
            ' non-zero client limit also caps the discount. For example, default 10 and client 15
            ' allow 12 but reject 20; default 10 and client 0 reject 12; default 0 and client 5
            ' reject 8; both 0 allow anything.
            If Frm_Main.Inventory_Discount_Type = "ALLOWED DISC" And Frm_Main.OP_Exceed_Allowed_Discount = "OFF" Then
                If CDbl(T_Item_Discount.Text) > CDbl(Default_Discount) And
               Not CDbl(Default_Discount) = CDbl("0") Then
                    If CDbl(T_Item_Discount.Text) > CDbl(Client_Discount) Or CDbl(Client_Discount) = "0" Then
                        Cls_Other_Functions.LocalizedMsgBox("You have crossed the allowed discount %")
                        Exit Sub
                    End If
                End If
                If CDbl(T_Item_Discount.Text) > CDbl(Client_Discount) And Not CDbl(Client_Discount) = CDbl("0") Then
                    Cls_Other_Functions.LocalizedMsgBox("You have crossed the allowed discount %")
                    Exit Sub
                End If
            End If
            ' Stones are priced per carat, so the unit price becomes the new total divided by
            ' Weight_Diamond_A, which must be non-zero.
            If Inventory_Type = "Stones" Then
                sql = " Update Consignment_Details set item_discount =@Item_Discount, final_price=@Final_Price
                    ,VAT_Amount = VAT_Percentage *0.01* @New_Price,
                       Modified_By=@Modified_By,Description=@Description,
                Unit_Price= (@New_Price / Weight_Diamond_A )
                    where ID= @ID"
            Else
                ' Other items take the percentage off the stored Unit_Price; for example, 200 with
                ' 10 gives 180. A second run applies the percentage to the stored 180, giving 162.
                ' In both branches VAT is VAT_Percentage percent of the new price; for example, 5
                ' on 180 gives 9.
                sql = " Update Consignment_Details set item_discount =@Item_Discount, final_price=@Final_Price
                    ,VAT_Amount = VAT_Percentage *0.01* @New_Price,
                       Modified_By=@Modified_By,Description=@Description,
                Unit_Price= (Unit_Price - Unit_Price * 0.01 * @Discount_Value)
                    where ID= @ID"
            End If
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Item_Discount", SqlDbType.VarChar).Value = T_Item_Discount.Text
            ' Final_Price is stored as the text typed in the box.
            cmd.Parameters.Add("@Final_Price", SqlDbType.VarChar).Value = T_New_Price.Text
            ' Price and discount are parsed with the current culture, the same culture that the
            ' CDbl checks above use.
            cmd.Parameters.Add("@New_Price", SqlDbType.Decimal).Value = Decimal.Parse(T_New_Price.Text, NumberStyles.Float, CultureInfo.CurrentCulture)
            cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Details.Item(1, DG_Details.SelectedRows(0).Index).Value.ToString
            ' @Discount_Value is added only when the non-stone SQL references it.
            If Inventory_Type <> "Stones" Then
                cmd.Parameters.Add("@Discount_Value", SqlDbType.Decimal).Value = Decimal.Parse(T_Item_Discount.Text, NumberStyles.Float, CultureInfo.CurrentCulture)
            End If
            ' Open throws if the connection is already open. The Finally below closes it even when
            ' the update fails, but the exception still propagates because there is no Catch.
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            Load_Order_Items()
        End If
        ' Both panels are hidden whether or not the update was confirmed.
        P_Discount.Visible = False
        P_Description.Visible = False
    End Sub

    Private Sub CB_Send_SMS_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Send_SMS.CheckedChanged
    End Sub

    Private Sub CB_Send_Email_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub T_Stone_Qty_TextChanged(sender As Object, e As EventArgs) Handles T_Stone_Qty.TextChanged
    End Sub

    Private Sub T_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_Carat.TextChanged
    End Sub

    ''' <summary>
    ''' On close, an order that has rows gets its client C_ID stamped on the header; an order with
    ''' no rows is soft-deleted. The header is matched on O_ID, operation day, day order ID and
    ''' shift together.
    ''' </summary>
    Private Sub Frm_Operations_Sales_Order_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Rows_Count decides between keeping the order and discarding it as empty.
            If Rows_Count > 0 Then
                sql = "update Consignment_Main set C_ID=@C_ID where O_ID =@O_ID and Operation_Day =@Operation_Day and Operation_Day_Order_Id=@Operation_Day_Order_ID  and Shift_ID=@Shift_ID"
                cmd = New SqlCommand(sql, con)
                ' Null keys are sent as empty strings, which match no header whose keys are
                ' stored.
                cmd.Parameters.Add("@C_ID", SqlDbType.VarChar).Value = If(C_ID, "")
                cmd.Parameters.Add("@O_ID", SqlDbType.VarChar).Value = If(O_ID, "")
                cmd.Parameters.Add("@Operation_Day", SqlDbType.VarChar).Value = If(Operation_Day, "")
                cmd.Parameters.Add("@Operation_Day_Order_ID", SqlDbType.VarChar).Value = If(Operation_Day_Order_ID, "")
                cmd.Parameters.Add("@Shift_ID", SqlDbType.VarChar).Value = If(Shift_ID, "")
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else
                ' An empty order is flagged deleted with the user and time, not removed.
                sql = "Update Consignment_Main set Delete_Flag='1', Delete_By =@Delete_By, 
                Delete_Date =@Delete_Date where O_ID =@O_ID and Operation_Day =@Operation_Day and Operation_Day_Order_Id=@Operation_Day_Order_ID  and Shift_ID=@Shift_ID
                 "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Delete_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Delete_Date", SqlDbType.VarChar).Value = CStr(Now())
                cmd.Parameters.Add("@O_ID", SqlDbType.VarChar).Value = If(O_ID, "")
                cmd.Parameters.Add("@Operation_Day", SqlDbType.VarChar).Value = If(Operation_Day, "")
                cmd.Parameters.Add("@Operation_Day_Order_ID", SqlDbType.VarChar).Value = If(Operation_Day_Order_ID, "")
                cmd.Parameters.Add("@Shift_ID", SqlDbType.VarChar).Value = If(Shift_ID, "")
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            ' A failure is reported but does not stop the form from closing.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        End Try
        ' Refreshes the main form's order counter whether or not the update succeeded.
        Frm_Main.Load_Orders_Counter()
    End Sub

    Private Sub Frm_Operations_Sales_Order_GiveFeedback(sender As Object, e As GiveFeedbackEventArgs) Handles Me.GiveFeedback

    End Sub
    ''' <summary>
    ''' Fills DG_FAST_HEADER from RT_HEADER in row order. The connection can be closed before
    ''' binding because the DataTable holds its own copy of the rows.
    ''' </summary>
    Sub Load_Grid_H()
        sql = " SELECT * FROM RT_HEADER RT order by row "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_FAST_HEADER.DataSource = dt
        ' Sets the first seven columns to 120 pixels and hides the eighth, so the query must
        ' return at least eight columns or Columns(7) throws.
        DG_FAST_HEADER.Columns(0).Width = 120
        DG_FAST_HEADER.Columns(1).Width = 120
        DG_FAST_HEADER.Columns(2).Width = 120
        DG_FAST_HEADER.Columns(3).Width = 120
        DG_FAST_HEADER.Columns(4).Width = 120
        DG_FAST_HEADER.Columns(5).Width = 120
        DG_FAST_HEADER.Columns(6).Width = 120
        DG_FAST_HEADER.Columns(7).Visible = False
    End Sub
End Class
