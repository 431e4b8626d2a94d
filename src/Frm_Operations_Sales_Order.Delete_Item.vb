' Handles the delete-item button of the sales order form. After a Yes confirmation, it
' soft-deletes the selected order line and returns its stock, all inside one SQL Server
' transaction. The branch taken depends on the shared Inventory_Type and Item_Type values: piece,
' bulk and production items go back to Inventory, and stone items go back to Stones_Inventory with
' a Gems_Audit_Log row. Purchase-order piece and bulk lines also get an inventory_Audit_log row,
' and piece lines may push the new stock count to a Shopify store. On commit the order items are
' reloaded and the result grid cleared; on any exception everything is rolled back and the
' Transaction_Failed flag stops that refresh.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Deletes the selected DG_Details row from the current sales order. It reads Inventory_Type,
    ''' Item_Type, Stock_Id and the metal weight values set elsewhere on the form. It also writes
    ''' shared state (NoStones_Flag, Barcode, Stock_Qty_Now, Warehouse, Bulk_Weight) that later
    ''' steps in this same method rely on.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Delete_Item.Click

        Dim Title As Object
        Dim Style As Object
        Dim Msg As Object
        Msg = "Are you sure you want to Delete the Selected Entry ?"
        ' The style code is passed straight to LocalizedMsgBox; only a Yes result proceeds, and
        ' any other answer leaves the order untouched.
        Style = 276
        Title = "Confirm Delete !"
        Dim result As Object = Cls_Other_Functions.LocalizedMsgBox(Msg, Style, Title)

        If result = MsgBoxResult.Yes Then

            Try
                ' The transaction is begun here, on the connection opened if it was closed. Every
                ' command below is bound to it, so the soft delete, the stock return and the audit
                ' rows commit or roll back together.
                transaction = Nothing
                If con.State = ConnectionState.Closed Then
                    con.Open()
                End If
                transaction = con.BeginTransaction
                'IMPORTANT FOR TRANSACTIONS

                Transaction_Failed = "0"
                ' Soft delete: the order line stays in Order_Details with Delete_Flag set to '1'
                ' plus who deleted it and when. Delete_Date is the local time as text, so its
                ' format follows the machine's culture. Transaction_Failed was reset just above so
                ' that an earlier failure does not block the refresh at the end.
                sql = " Update Order_Details set Delete_Flag='1',Delete_Date=@Delete_Date,Delete_User =@Delete_User,Modified_By=@Modified_By where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Delete_Date", SqlDbType.VarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Delete_User", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                ' The row ID comes from the first selected grid row. With no selection,
                ' SelectedRows(0) throws inside the Try, so the transaction rolls back and the
                ' failure message is shown.
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Details.Item("ID", DG_Details.SelectedRows(0).Index).Value.ToString
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                'ADD THE QTY IN THE INVENTORY
                If (Inventory_Type = "Purchase Order" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO") And Item_Type = "Piece" Then
                    sql = "Update Inventory set Qty= QTY +@Qty where ID=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Qty", SqlDbType.Float).Value = CDbl(DG_Details.Item("QTY", DG_Details.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = If(Stock_Id, "")
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                ElseIf Inventory_Type = "Purchase Order" And (Item_Type = "Bulk") Then
                    sql = "Update Inventory set 
                Qty= QTY +@Qty, 
                G_Weight_Gold= G_Weight_Gold +@Weight
                where ID=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Qty", SqlDbType.Float).Value = CDbl(DG_Details.Item("QTY", DG_Details.SelectedRows(0).Index).Value.ToString)
                    ' The bulk weight returned is the sum of the three metal weights, e.g. gold 10
                    ' + silver 2 + platinum 0 adds 12 to G_Weight_Gold. CDbl throws on a
                    ' non-numeric value, which rolls everything back.
                    cmd.Parameters.Add("@Weight", SqlDbType.Float).Value = CDbl(Gold_Weight) + CDbl(Silver_Weight) + CDbl(Platinum_Weight)
                    cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = If(Stock_Id, "")
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                ElseIf Inventory_Type = "Production" Then
                    sql = "Update Inventory set Qty= QTY +@Qty where ID=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Qty", SqlDbType.Float).Value = CDbl(DG_Details.Item("QTY", DG_Details.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = If(Stock_Id, "")
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                ElseIf Inventory_Type = "Stones" Then


                    ' Stone items live in Stones_Inventory, and its flags decide which counters
                    ' are restored; the barcode read here is reused in the gems audit row.
                    ' dt_Stone.Rows(0) throws if Stock_Id matches no row, which aborts the whole
                    ' delete.
                    sql = "Select NoStones_Flag,barcode,Sell_Stone_Per_Piece,Parcel
                    From Stones_Inventory where ID=@ID "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = If(Stock_Id, "")
                    adp = New SqlDataAdapter(cmd)
                    Dim dt_Stone As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt_Stone)
                    NoStones_Flag = dt_Stone.Rows(0).ItemArray(0).ToString().Trim
                    Barcode = dt_Stone.Rows(0).ItemArray(1).ToString().Trim
                    Sell_Stone_Per_Piece = dt_Stone.Rows(0).ItemArray(2).ToString().Trim
                    Parcel = dt_Stone.Rows(0).ItemArray(3).ToString().Trim
                    ' With NoStones_Flag '1', the counters restored depend on the stock type.
                    ' Per-piece parcels restore both carat and stone count, other per-piece stones
                    ' restore only the count, and everything else restores only carat.
                    If NoStones_Flag = "1" Then
                        If Sell_Stone_Per_Piece = "1" And Parcel = "1" Then
                            sql = "Update Stones_Inventory set    Carat= Carat +@CT 
                 ,Stones_Qty=Stones_Qty+@Qty 
                where ID =@ID"
                        ElseIf Sell_Stone_Per_Piece = "1" Then
                            sql = "Update Stones_Inventory set
                 Stones_Qty=Stones_Qty+@Qty 
                where ID =@ID"
                        Else
                            sql = "Update Stones_Inventory set
                Carat= Carat +@CT
                 where ID=@ID"
                        End If

                        cmd = New SqlCommand(sql, con)
                        ' Carats returned are the sum of the line's three stone weights, e.g. 0.50
                        ' + 0.25 + 0.10 = 0.85 ct. Both @CT and @Qty are always added, even when
                        ' the chosen statement references only one of them.
                        cmd.Parameters.Add("@CT", SqlDbType.Float).Value = CDbl(DG_Details.Item("Weight_Diamond_A", DG_Details.SelectedRows(0).Index).Value.ToString) + CDbl(DG_Details.Item("Weight_Diamond_B", DG_Details.SelectedRows(0).Index).Value.ToString) + CDbl(DG_Details.Item("Weight_OS", DG_Details.SelectedRows(0).Index).Value.ToString)
                        cmd.Parameters.Add("@Qty", SqlDbType.Float).Value = CDbl(DG_Details.Item("QTY", DG_Details.SelectedRows(0).Index).Value.ToString)
                        cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = If(Stock_Id, "")
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        ' The stock is re-read after the update inside the same transaction, so
                        ' CT_Balance and Stones_Balance in the audit row are the balances after
                        ' the return.
                        sql = "Select Carat,Stones_Qty,Sell_Stone_Per_Piece,Warehouse
                        from Stones_Inventory where id =@ID "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = If(Stock_Id, "")
                        adp = New SqlDataAdapter(cmd)
                        Dim dt As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt)
                        ' Carat and Stones_Qty are converted to String implicitly for the text
                        ' balance columns.
                        Dim Stock_Carat As String = dt.Rows(0).Item("Carat")
                        Dim Stock_Stone As String = dt.Rows(0).Item("Stones_Qty")

                        sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                        cmd = New SqlCommand(sql, con)

                        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                        cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                        cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Sales Order Delete"
                        ' CT is logged as text, the same sum as the update (0.85 in the example
                        ' above). Stones is the grid QTY only for per-piece stock and otherwise
                        ' the literal 'No Count'.
                        cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = CStr(CDbl(DG_Details.Item("Weight_Diamond_A", DG_Details.SelectedRows(0).Index).Value.ToString) + CDbl(DG_Details.Item("Weight_Diamond_B", DG_Details.SelectedRows(0).Index).Value.ToString) + CDbl(DG_Details.Item("Weight_OS", DG_Details.SelectedRows(0).Index).Value.ToString))
                        If Sell_Stone_Per_Piece = "1" Then
                            cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = DG_Details.Item("QTY", DG_Details.SelectedRows(0).Index).Value.ToString
                        Else
                            cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = "No Count"
                        End If
                        cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Stock_Carat
                        cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stock_Stone
                        ' The client name is stored as the audit description.
                        cmd.Parameters.Add("@Description", SqlDbType.VarChar).Value = T_Client_Name.Text
                        cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = dt.Rows(0).Item("Warehouse")
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                    Else
                        ' When NoStones_Flag is not '1', the fallback branch differs from the one
                        ' above: it restores both carat and stone count rather than carat alone.
                        If Sell_Stone_Per_Piece = "1" And Parcel = "1" Then
                            sql = "Update Stones_Inventory set   
        Carat= Carat +@CT
                                         ,Stones_Qty=Stones_Qty+@Qty 
                where ID=@ID"
                        ElseIf Sell_Stone_Per_Piece = "1" Then
                            sql = "Update Stones_Inventory set
                               Stones_Qty=Stones_Qty+@Qty 
                where ID=@ID"
                        Else

                            sql = "Update Stones_Inventory set
                Carat= Carat +@CT
                ,Stones_Qty=Stones_Qty+@Qty 
                where ID=@ID"

                        End If

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@CT", SqlDbType.Float).Value = CDbl(DG_Details.Item("Weight_Diamond_A", DG_Details.SelectedRows(0).Index).Value.ToString) + CDbl(DG_Details.Item("Weight_Diamond_B", DG_Details.SelectedRows(0).Index).Value.ToString) + CDbl(DG_Details.Item("Weight_OS", DG_Details.SelectedRows(0).Index).Value.ToString)
                        cmd.Parameters.Add("@Qty", SqlDbType.Float).Value = CDbl(DG_Details.Item("QTY", DG_Details.SelectedRows(0).Index).Value.ToString)
                        cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = If(Stock_Id, "")
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        ' Sell_Stone_Per_Piece is not read back here because the Stones value
                        ' below does not depend on it.
                        sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where id =@ID "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = If(Stock_Id, "")
                        adp = New SqlDataAdapter(cmd)
                        Dim dt As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt)
                        Dim Stock_Carat As String = dt.Rows(0).Item("Carat")
                        Dim Stock_Stone As String = dt.Rows(0).Item("Stones_Qty")

                        sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                        cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                        cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Sales Order Delete"
                        cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = CStr(CDbl(DG_Details.Item("Weight_Diamond_A", DG_Details.SelectedRows(0).Index).Value.ToString) + CDbl(DG_Details.Item("Weight_Diamond_B", DG_Details.SelectedRows(0).Index).Value.ToString) + CDbl(DG_Details.Item("Weight_OS", DG_Details.SelectedRows(0).Index).Value.ToString))
                        ' Here Stones is always the grid QTY, with no 'No Count' case.
                        cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = DG_Details.Item("QTY", DG_Details.SelectedRows(0).Index).Value.ToString
                        cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Stock_Carat
                        cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stock_Stone
                        cmd.Parameters.Add("@Description", SqlDbType.VarChar).Value = T_Client_Name.Text
                        cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = dt.Rows(0).Item("Warehouse")
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                End If

                ' The Inventory row is read back after the return so the audit log and website
                ' sync can use the new quantity. Any exception here is caught and ignored, so the
                ' outer transaction goes on. In that case Stock_Qty_Now, Bulk_Weight and Warehouse
                ' keep whatever values they held before.
                Try
                    sql = "Select Qty,G_Weight_Gold ,Warehouse from Inventory where ID=@ID "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = If(Stock_Id, "")
                    adp = New SqlDataAdapter(cmd)
                    Dim dt_Stock As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt_Stock)
                    Stock_Qty_Now = dt_Stock.Rows(0).ItemArray(0)
                    Bulk_Weight = dt_Stock.Rows(0).ItemArray(1)
                    Warehouse = dt_Stock.Rows(0).ItemArray(2)

                Catch
                End Try

                ' This uses the same condition as the piece return above, so only lines whose
                ' quantity went back to Inventory get this audit row.
                If (Inventory_Type = "Purchase Order" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO") And Item_Type = "Piece" Then


                    sql = "Insert into inventory_Audit_log (Warehouse,Employee,Barcode, Description, Qty,
                Entry_Date, Source,Client,Weight_Gold,Weight_Silver,Weight_Platinum
                ,Stock_Qty) values (  @Warehouse,@Employee,@Barcode,
                 @Description,
                 @Qty,@Entry_Date,
                 'Delete at Sales Order',@Client,@Weight_Gold,
                 @Weight_Silver,@Weight_Platinum,@Stock_Qty)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = If(Warehouse, "")
                    cmd.Parameters.Add("@Employee", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text
                    cmd.Parameters.Add("@Barcode", SqlDbType.VarChar).Value = DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Details.Item("Description", DG_Details.SelectedRows(0).Index).Value.ToString
                    ' Quantity is logged as a negative text value, e.g. QTY 3 becomes '-3';
                    ' Stock_Qty holds the balance read back above.
                    cmd.Parameters.Add("@Qty", SqlDbType.VarChar).Value = "-" & DG_Details.Item("QTY", DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.VarChar).Value = CStr(Now)
                    ' Apostrophes in the client name are replaced by spaces, e.g. A'B becomes A B.
                    cmd.Parameters.Add("@Client", SqlDbType.NVarChar).Value = Replace(T_Client_Name.Text, "'", " ")
                    cmd.Parameters.Add("@Weight_Gold", SqlDbType.VarChar).Value = DG_Details.Item("Weight_Gold", DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Weight_Silver", SqlDbType.VarChar).Value = DG_Details.Item("Weight_Silver", DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Weight_Platinum", SqlDbType.VarChar).Value = DG_Details.Item("Weight_Platinum", DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Stock_Qty", SqlDbType.VarChar).Value = If(Stock_Qty_Now, "")
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    '--------------------------------------------------------------------------------------------
                    'Upload to website 
                    If Frm_Main.Sync_Website_Qty = "1" Then

                        ' When the integration URL, key or secret is empty, nothing is sent.
                        If Frm_Main.Website_Integration_URL = "" Or Frm_Main.Website_Integration_key = "" Or Frm_Main.Website_Integration_Secret = "" Then

                        ElseIf Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then

                            ' A variant ID is preferred, and the product ID is used only when the
                            ' variant cell is empty; a row with neither is not synced. CInt
                            ' converts Stock_Qty_Now to an Integer, and if it throws, the delete
                            ' is rolled back.
                            If DG_Details.Item("Shopify_Variant_ID", DG_Details.SelectedRows(0).Index).Value.ToString <> "" Then
                                Cls_Other_Functions.UpdateVariantQuantity(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, DG_Details.Item("Shopify_Variant_ID", DG_Details.SelectedRows(0).Index).Value.ToString, CInt(Stock_Qty_Now))

                            ElseIf DG_Details.Item("Shopify_Product_ID", DG_Details.SelectedRows(0).Index).Value.ToString <> "" Then
                                Cls_Other_Functions.UpdateProductQuantity(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, DG_Details.Item("Shopify_Product_ID", DG_Details.SelectedRows(0).Index).Value.ToString, "", CInt(Stock_Qty_Now))
                            End If

                        ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then


                        End If
                    End If

                    '---------------------------------------------------------------------------------------------

                ElseIf Inventory_Type = "Purchase Order" And (Item_Type = "Bulk") Then

                    ' In the bulk audit row, G_Weight_Gold takes this line's Gold_Weight, while
                    ' Weight_Gold takes the bulk weight read back from Inventory.
                    sql = "Insert into inventory_Audit_log (G_Weight_Gold,Warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client,Weight_Gold,
                Stock_Qty) values (  @G_Weight_Gold,@Warehouse,@Employee,@Barcode,
                 @Description,
                 @Qty,@Entry_Date,
                 'Delete at Sales Order',@Client,@Weight_Gold,@Stock_Qty )"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@G_Weight_Gold", SqlDbType.VarChar).Value = If(Gold_Weight, "")
                    cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = If(Warehouse, "")
                    cmd.Parameters.Add("@Employee", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text
                    cmd.Parameters.Add("@Barcode", SqlDbType.VarChar).Value = DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Details.Item("Description", DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Qty", SqlDbType.VarChar).Value = "-" & DG_Details.Item("QTY", DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.VarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Client", SqlDbType.NVarChar).Value = Replace(T_Client_Name.Text, "'", " ")
                    cmd.Parameters.Add("@Weight_Gold", SqlDbType.VarChar).Value = If(Bulk_Weight, "")
                    cmd.Parameters.Add("@Stock_Qty", SqlDbType.VarChar).Value = If(Stock_Qty_Now, "")
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If

                ' Commit is reached only after every step succeeds. Any exception jumps to the
                ' Catch, which rolls back, closes the connection and sets Transaction_Failed to
                ' '1'.
                transaction.Commit()
            Catch ex As Exception
                If transaction IsNot Nothing Then transaction.Rollback()
                If con.State = ConnectionState.Open Then con.Close()
                Transaction_Failed = "1"
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Finally
                ' The connection is closed on both paths, after Commit or Rollback has run.
                If con.State = ConnectionState.Open Then con.Close()
            End Try

            ' The order items are reloaded and the result grid cleared only on success. P_Discount
            ' and B_BILL_ITEM are hidden either way once the user has confirmed.
            If Transaction_Failed = "0" Then
                Call Load_Order_Items()
                Clear_Grid_Result()
                P_Split_Item_Discount.Visible = False
            End If
            P_Discount.Visible = False
            B_BILL_ITEM.Visible = False
        End If
    End Sub


End Class
