' Handles the return of one sold line picked in DG_Buffer. Inside one SQL transaction it puts the
' returned quantity, gold weight or carats back into stock, writes an audit entry, inserts an
' Order_Return_Details row and lowers Qty_r or Carat_R on the order line. Stock goes back to the
' sold row if the selected warehouse is the one it was sold from. Otherwise it goes to an
' undeleted row with the same barcode in the selected warehouse, or to a new copy of the sold row.
' Form-level fields such as Qty, Stock_ID, Inventory_Type, con and transaction carry values from
' step to step, so the grid must be read before the stock writes. After Commit the handler can
' drive a maintenance form to print the item's barcode, and on success it clears the inputs and
' reloads the return views.
Imports DPFP
Imports DPFP.Capture
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports QRCoder
Imports System.Drawing.Printing
Imports Seagull.BarTender.Print
Imports FaceSDK
Imports FaceSDKEngine
Imports Microsoft.Web.WebView2.Core
Imports Microsoft.Web.Helpers
Imports System.ServiceProcess
Imports System.Web.Script.Serialization
Partial Public Class Frm_Operations_Return
    Inherits Form

    ''' <summary>
    ''' Runs the whole return for the clicked row. The flow is: validate, read the grid, update
    ''' stock, write logs and the return detail, then commit and optionally print. Every database
    ''' command uses the shared con and transaction, so all writes are kept or discarded together.
    ''' An early Exit Sub skips Commit and also skips the refresh at the end.
    ''' </summary>
    Public Sub DG_Buffer_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Buffer.CellContentClick

        ' The grid's last row and the "PRINT" receiver mode are excluded, so clicking there does
        ' nothing. The same Receiver test is made again inside the Try, so this outer check
        ' controls whether any work happens at all.
        If DG_Buffer.SelectedRows(0).Index <> DG_Buffer.RowCount - 1 And Receiver <> "PRINT" Then

            ' An empty quantity box is treated as a return of one piece, so a single click returns
            ' a single unit unless the user typed another amount.
            If T_Item_Qty.Text = "" Then
                T_Item_Qty.Text = "1"
            End If


            If T_Item_Qty.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Return Qty is Mandatory", MsgBoxStyle.Information)
                Exit Sub
            End If


            Try


                ' The transaction is begun only when this handler opens the connection itself. The
                ' Finally block closes the connection again, so each click normally starts from a
                ' closed connection and gets a new transaction.
                If con.State = ConnectionState.Closed Then
                    con.Open()
                    transaction = con.BeginTransaction

                End If

                ' The flag is reset before any work. Only the Catch sets it to "1", and the
                ' post-Try refresh runs only while it stays "0".
                Transaction_Failed = "0"

                If Receiver <> "PRINT" Then

                    ' For rows whose column 20 reads "Bulk", the whole quantity in column 6 is
                    ' returned and the typed quantity is ignored. For every other row the typed
                    ' T_Item_Qty is used.
                    If DG_Buffer(20, DG_Buffer.SelectedRows(0).Index).Value.ToString() = "Bulk" Then
                        Qty = DG_Buffer(6, DG_Buffer.SelectedRows(0).Index).Value.ToString()
                    Else

                        Qty = T_Item_Qty.Text
                    End If

                    ' Column 5 is the ceiling the request is checked against. Example: column 5
                    ' holds 3 and Qty is 2, so 3 - 2 = 1 and the return goes ahead. A Qty of 4
                    ' gives -1, and the "greater than the qty sold" message is shown instead.
                    Qty_Stock = DG_Buffer(5, DG_Buffer.SelectedRows(0).Index).Value.ToString()

                    Qty_Stock = Qty_Stock - Qty
                    If Qty_Stock >= 0 Then

                        ' These cells of the selected sold line feed every later step. Stock_ID
                        ' picks the stock row to restore, and the two weights are added back for
                        ' bulk items. Inventory_Type and Item_Type choose the branch, and
                        ' Sold_Warehouse decides whether the stock goes back to its own row.
                        Stock_ID = DG_Buffer(10, DG_Buffer.SelectedRows(0).Index).Value.ToString()
                        Stock_Type = DG_Buffer(11, DG_Buffer.SelectedRows(0).Index).Value.ToString()
                        Weight_Gold = DG_Buffer(12, DG_Buffer.SelectedRows(0).Index).Value.ToString()

                        Weight_Silver = DG_Buffer(13, DG_Buffer.SelectedRows(0).Index).Value.ToString()
                        Weight_Diamond = DG_Buffer(14, DG_Buffer.SelectedRows(0).Index).Value.ToString()

                        Inventory_Type = DG_Buffer(17, DG_Buffer.SelectedRows(0).Index).Value.ToString()
                        Item_Type = DG_Buffer(20, DG_Buffer.SelectedRows(0).Index).Value.ToString()
                        Sold_Warehouse = DG_Buffer(22, DG_Buffer.SelectedRows(0).Index).Value.ToString()

                        ' Piece-style stock takes this first branch: Purchase Order pieces,
                        ' Production, Diamond PO and Gold PO. Purchase Order bulk and Stones have
                        ' their own branches below. Any other Inventory_Type writes no stock and
                        ' goes straight on to the return-detail insert and the order-line update.
                        If (Inventory_Type = "Purchase Order" And Item_Type = "Piece") Or Inventory_Type = "Production" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then

                            ' When the item is returned to the warehouse it was sold from, its
                            ' original Inventory row simply gets the quantity back.
                            If Sold_Warehouse = CB_Warehouse.Text Then

                                ' The first column is the row's current qty, which the balance
                                ' below is built on. The two Shopify IDs are read in the same
                                ' query for the later website sync.
                                sql = "Select qty, Shopify_Product_ID,Shopify_Variant_ID from Inventory where id=@ID"


                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@ID", CStr(Stock_ID))
                                adp = New SqlDataAdapter(cmd)

                                Dim dt As New DataTable
                                cmd.Transaction = transaction
                                ' DG_TEMP is used as a scratch grid to read the query result. If
                                ' no Inventory row has this ID, indexing DG_TEMP(0, 0) throws and
                                ' the Catch rolls the transaction back.
                                adp.SelectCommand.ExecuteNonQuery()
                                adp.Fill(dt)
                                DG_TEMP.DataSource = dt

                                Dim Balance_Qty As String = DG_TEMP(0, 0).Value.ToString()
                                ' The new stock is the current qty plus the returned qty. For
                                ' example, 4 in stock plus 2 returned stores 6. CInt throws on a
                                ' non-integer value, which ends in the rollback path.
                                Balance_Qty = CInt(Balance_Qty) + CInt(Qty)
                                'Return Shopify Variant ID
                                Shopify_Product_ID = DG_TEMP("Shopify_Product_ID", 0).Value.ToString.Trim
                                ' The IDs are trimmed because an empty variant ID is what turns
                                ' the website sync off for this row.
                                Shopify_Variant_ID = DG_TEMP("Shopify_Variant_ID", 0).Value.ToString.Trim

                                ' Overwrites the quantity with the computed balance. The row is
                                ' only read and written inside this transaction, so the stored
                                ' value matches the balance logged below.
                                sql = " Update Inventory set Qty = @Qty where ID = @ID"
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@Qty", Balance_Qty)
                                cmd.Parameters.AddWithValue("@ID", CStr(Stock_ID))
                                cmd.Transaction = transaction
                                cmd.ExecuteNonQuery()

                                Dim Description_client As String

                                ' The audit text records a change of client. Example: sold to A
                                ' and returned by B logs "Original Client: A, Returned To: B".
                                ' When the names match, only the client name is stored.
                                If T_Client.Text <> Original_Buyer Then
                                    Description_client = "Original Client: " & Original_Buyer & ", Returned To: " & T_Client.Text
                                Else
                                    Description_client = T_Client.Text
                                End If

                                ' Source is fixed to 'Return Order'. Stock_Qty holds the new
                                ' balance, so the log shows both the amount returned and what the
                                ' row holds afterwards.
                                sql = "Insert into inventory_Audit_log (Warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client,Stock_Qty) values (  @Warehouse,@Employee,@Barcode,@Description,@Qty,@Entry_Date,'Return Order',@Client,@Stock_Qty )"
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                                cmd.Parameters.AddWithValue("@Barcode", DG_Buffer(1, DG_Buffer.SelectedRows(0).Index).Value.ToString())
                                cmd.Parameters.AddWithValue("@Description", DG_Buffer(3, DG_Buffer.SelectedRows(0).Index).Value.ToString())
                                cmd.Parameters.AddWithValue("@Qty", If(Qty, ""))
                                ' CStr(Now) formats the time with the current culture settings, so
                                ' the stored text follows the machine's date format.
                                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                                cmd.Parameters.AddWithValue("@Client", Description_client)
                                cmd.Parameters.AddWithValue("@Stock_Qty", Balance_Qty)
                                cmd.Transaction = transaction


                                cmd.ExecuteNonQuery()

                                ' This part of code will update the Website
                                If (Frm_Main.Sync_Website_Qty = "1") Then


                                    ' Check if the webiste integration details has been provided
                                    If Not (Frm_Main.Website_Integration_URL = "" Or Frm_Main.Website_Integration_key = "" Or Frm_Main.Website_Integration_Secret = "") Then
                                        ' Check the type of the webiste
                                        If Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
                                            ' First check if the Shopify Variant ID is not empty
                                            If (Shopify_Variant_ID <> "") Then
                                                ' The new balance is pushed to Shopify only when
                                                ' syncing is on, all three integration settings are
                                                ' filled, the integration type is SHOPIFY (in any
                                                ' case) and the row has a variant ID. The call is
                                                ' made before Commit, while the transaction is still
                                                ' open.
                                                Dim variantUpdated = Cls_Other_Functions.UpdateVariantQuantity(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, Shopify_Variant_ID, CInt(Balance_Qty))
                                            End If
                                        ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then


                                        End If
                                    End If
                                End If

                            Else
                                '1. check if it's available in the selected warehouse, based on the barcode, in case it's not available in the currently sold warehouse

                                sql = "Select Barcode from Inventory where id=@ID"
                                ' The item was sold from another warehouse, so its barcode is read
                                ' first. The barcode is the key used to find the same item's stock
                                ' row in the selected warehouse.
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@ID", CStr(Stock_ID))
                                adp = New SqlDataAdapter(cmd)
                                Dim dt2 As New DataTable
                                cmd.Transaction = transaction
                                adp.SelectCommand.ExecuteNonQuery()
                                adp.Fill(dt2)
                                If dt2.Rows.Count > 0 Then


                                    ' ItemArray(0) is the Barcode column. A database NULL here
                                    ' could not be assigned to a String, and the conversion would
                                    ' end in the Catch.
                                    Dim Barcode_Gold As String = dt2.Rows(0).ItemArray(0)


                                    ' Only rows that are not deleted (delete_Flag '0') in the
                                    ' selected warehouse count. If several match, the first row
                                    ' returned receives the quantity.
                                    sql = " Select Id,Qty, Shopify_Product_ID,Shopify_Variant_ID from  Inventory
                                        where Barcode=@Barcode and warehouse =@Warehouse and delete_Flag='0' "

                                    cmd = New SqlCommand(sql, con)
                                    adp = New SqlDataAdapter(cmd)
                                    cmd.Parameters.AddWithValue("@Barcode", If(Barcode_Gold, ""))
                                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)

                                    Dim dt3 As New DataTable
                                    cmd.Transaction = transaction
                                    adp.SelectCommand.ExecuteNonQuery()
                                    adp.Fill(dt3)


                                    ' A matching row already exists in the selected warehouse, so
                                    ' the returned quantity is added to it instead of creating a
                                    ' new row.
                                    If dt3.Rows.Count > 0 Then

                                        Dim Gold_Stock_ID As String = dt3.Rows(0).ItemArray(0)
                                        Dim Balance_Qty As String = dt3.Rows(0).ItemArray(1)

                                        ' Same arithmetic as the same-warehouse case, but applied
                                        ' to the target warehouse's row. For example, 1 there plus
                                        ' 2 returned gives 3.
                                        Balance_Qty = CInt(Balance_Qty) + CInt(Qty)

                                        'Return Shopify Variant ID
                                        Shopify_Product_ID = dt3.Rows(0). _
                                         Item("Shopify_Product_ID").ToString.Trim
                                        ' The Shopify IDs come from the target row, so the website
                                        ' update below uses the variant linked to that warehouse's
                                        ' stock.
                                        Shopify_Variant_ID = dt3.Rows(0). _
                                         Item("Shopify_Variant_ID").ToString.Trim

                                        ' The update targets Gold_Stock_ID, the row in the
                                        ' selected warehouse. Stock_ID still names the sold row,
                                        ' and that is the ID the return detail and the barcode
                                        ' lookup use later.
                                        sql = " Update Inventory set Qty = @Qty where ID = @ID"
                                        cmd = New SqlCommand(sql, con)
                                        cmd.Parameters.AddWithValue("@Qty", Balance_Qty)
                                        cmd.Parameters.AddWithValue("@ID", CStr(Gold_Stock_ID))
                                        cmd.Transaction = transaction


                                        cmd.ExecuteNonQuery()

                                        Dim Description_client As String

                                        If T_Client.Text <> Original_Buyer Then
                                            Description_client = "Original Client: " & Original_Buyer & ", Returned To: " & T_Client.Text
                                        Else
                                            Description_client = T_Client.Text
                                        End If

                                        ' The Barcode and Description come from the sold line in
                                        ' the grid, while Warehouse and Stock_Qty describe the row
                                        ' that received the stock.
                                        sql = "Insert into inventory_Audit_log (Warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client,Stock_Qty) values (  @Warehouse,@Employee,@Barcode,@Description,@Qty,@Entry_Date,'Return Order',@Client,@Stock_Qty )"
                                        cmd = New SqlCommand(sql, con)
                                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                                        cmd.Parameters.AddWithValue("@Barcode", DG_Buffer(1, DG_Buffer.SelectedRows(0).Index).Value.ToString())
                                        cmd.Parameters.AddWithValue("@Description", DG_Buffer(3, DG_Buffer.SelectedRows(0).Index).Value.ToString())
                                        cmd.Parameters.AddWithValue("@Qty", If(Qty, ""))
                                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                                        cmd.Parameters.AddWithValue("@Client", Description_client)
                                        cmd.Parameters.AddWithValue("@Stock_Qty", Balance_Qty)
                                        cmd.Transaction = transaction


                                        cmd.ExecuteNonQuery()

                                        ' This part of code will update the Website
                                        If (Frm_Main.Sync_Website_Qty = "1") Then

                                            ' Check if the webiste integration details has been provided
                                            If Not (Frm_Main.Website_Integration_URL = "" Or Frm_Main.Website_Integration_key = "" Or Frm_Main.Website_Integration_Secret = "") Then
                                                ' Check the type of the webiste
                                                If Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
                                                    ' First check if the Shopify Variant ID is not empty
                                                    If (Shopify_Variant_ID <> "") Then
                                                        ' Same Shopify rule as before, applied to the target
                                                        ' row's variant and its new balance.
                                                        Dim variantUpdated = Cls_Other_Functions.UpdateVariantQuantity(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, Shopify_Variant_ID, CInt(Balance_Qty))
                                                    End If
                                                ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then


                                                End If
                                            End If
                                        End If

                                    Else

                                        ' No row for this barcode exists in the selected
                                        ' warehouse, so the sold row is copied with INSERT ...
                                        ' SELECT. The copy keeps every listed column except
                                        ' Qty_Inv, which is set to '0'. SELECT SCOPE_IDENTITY()
                                        ' returns the identity of the new row in the same batch.
                                        sql = "insert into inventory (Brand, T_Total_Cost_before_Margin, T_Total_Cost_Margin_Increase, Item_Group, Origin, Location, Weight_Before_Loss, Gold_External_Calculation, Virtual_Cost_Price, Virtual_Cost_Perecentage,
G_Tagged_Weight_Gold, G_Tagged_Weight_Gold2, Appraisal_Remarks, Appraisal_Details, T_Profit_Percentage_WS, T_Total_Selling_WS, Skip_Weight_Calculations, Inv_ST_MID, Dimensions1, Dimensions2, Dimensions3, Qty_Pending, Weight_Pending, Default_Discount, Warehouse, S_ID, Entry_Date, Prefix, Ref_Number, Barcode, CT_ID, Category, Sub_Category, Description, Fixed_Selling_Price, Item_Type, Set_Ref_Number, Image_File_Name,
                      Image_File_Directory, Delete_Flag, Delete_Date, Modified_By, Inventory_Type, G_Item_Type, G_Stock_Type, G_Weight_Gold, G_Loss, G_Stock_Type2, G_Weight_Gold2, G_Loss2, G_Size,
                      G_Color, G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price, G_Set_Pieces, G_Margin_Profit, MD_Carat, MD_Stones_Qty, OD_Carat, OD_Stones_Qty,
                      CS_Carat, CS_Stones_Qty, T_Equivalent_Gold_18K, T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling,
                      T_Ounce, POD_ID, PO_ID, Qty, Return_Flag, delete_by, Counter, Employee, Last_Modified, Gold_Ounce, Silver_Ounce, highlight, Fixed_Cost_Price, MD_Carat_Price, OD_Carat_Price,
                      CS_Carat_Price, Line1, Line2, Line3, Line4, Line5, Line6, Prefix1, Prefix2, Prefix3, Qty_Inv, T_Polish, T_Settings, T_Other1, T_Other2, T_Other3, T_Other4, T_Other5, T_Other6, T_Other7, Remarks, MD_Specs, OD_Specs, CS_Specs, Image2,
                  Labor_Gram_A, Labor_Gram_B, External_Ref_Number, External_URL, Equivalent_Platinum, Platinum_Ounce, T_Equivalent_Platinum, Show_Catalog, T_Overall_Selling, Collection, Shopify_Post, Shopify_Product_ID, Model,
                  Shopify_Variant_ID, Image_DB, Secondary_Currency_Flag)
                                                            Select  Brand,T_Total_Cost_before_Margin, T_Total_Cost_Margin_Increase, Item_Group,Origin,Location,Weight_Before_Loss,Gold_External_Calculation,Virtual_Cost_Price, Virtual_Cost_Perecentage,G_Tagged_Weight_Gold,G_Tagged_Weight_Gold2,Appraisal_Remarks, Appraisal_Details,T_Profit_Percentage_WS,T_Total_Selling_WS,Skip_Weight_Calculations,Inv_ST_MID,Dimensions1, Dimensions2, Dimensions3,Qty_Pending,Weight_Pending,Default_Discount,Warehouse,S_ID, Entry_Date, Prefix, Ref_Number, Barcode, CT_ID, Category, Sub_Category, Description, Fixed_Selling_Price, Item_Type, Set_Ref_Number, Image_File_Name, 
                      Image_File_Directory, Delete_Flag, Delete_Date, Modified_By, Inventory_Type, G_Item_Type, G_Stock_Type, G_Weight_Gold, G_Loss, G_Stock_Type2, G_Weight_Gold2, G_Loss2, G_Size, 
                      G_Color, G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price, G_Set_Pieces, G_Margin_Profit, MD_Carat, MD_Stones_Qty, OD_Carat, OD_Stones_Qty, 
                      CS_Carat, CS_Stones_Qty, T_Equivalent_Gold_18K, T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling, 
                      T_Ounce, POD_ID, PO_ID, Qty, Return_Flag, delete_by, Counter, Employee, Last_Modified, Gold_Ounce, Silver_Ounce, highlight, Fixed_Cost_Price, MD_Carat_Price, OD_Carat_Price, 
                      CS_Carat_Price, Line1, Line2, Line3, Line4, Line5, Line6, Prefix1, Prefix2, Prefix3, '0', T_Polish, T_Settings, T_Other1, T_Other2, T_Other3, T_Other4, T_Other5, T_Other6, T_Other7, Remarks, MD_Specs, OD_Specs, CS_Specs, Image2, 
                  Labor_Gram_A, Labor_Gram_B, External_Ref_Number, External_URL, Equivalent_Platinum, Platinum_Ounce, T_Equivalent_Platinum, Show_Catalog, T_Overall_Selling, Collection, Shopify_Post, Shopify_Product_ID, Model, 
                  Shopify_Variant_ID,Image_DB, Secondary_Currency_Flag
 from Inventory where Id=@ID  ;SELECT SCOPE_IDENTITY() "


                                        cmd = New SqlCommand(sql, con)
                                        cmd.Parameters.AddWithValue("@ID", CStr(Stock_ID))
                                        cmd.Transaction = transaction
                                        ' ExecuteScalar returns the SCOPE_IDENTITY value, which is
                                        ' converted to Integer here. If the source ID matched no
                                        ' row, nothing is inserted, the identity is NULL, and the
                                        ' conversion fails into the Catch.
                                        Dim Gold_Stock_ID As Integer = cmd.ExecuteScalar()

                                        ' The copy still carries the source warehouse and
                                        ' quantity, so both are overwritten. The new row ends up
                                        ' holding only the returned quantity in the selected
                                        ' warehouse.
                                        sql = "Update Inventory Set warehouse=@Warehouse,Qty = @Qty where ID = @ID"
                                        cmd = New SqlCommand(sql, con)
                                        cmd.Parameters.AddWithValue("@ID", CStr(Gold_Stock_ID))
                                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                                        cmd.Parameters.AddWithValue("@Qty", If(Qty, ""))
                                        cmd.Transaction = transaction
                                        cmd.ExecuteNonQuery()

                                        Dim Description_client As String

                                        If T_Client.Text <> Original_Buyer Then
                                            Description_client = "Original Client: " & Original_Buyer & ", Returned To: " & T_Client.Text
                                        Else
                                            Description_client = T_Client.Text
                                        End If

                                        sql = "Insert into inventory_Audit_log (Warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client,Stock_Qty) values (  @Warehouse,@Employee,@Barcode,@Description,@Qty,@Entry_Date,'Return Order',@Client,@Stock_Qty )"
                                        cmd = New SqlCommand(sql, con)
                                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                                        cmd.Parameters.AddWithValue("@Barcode", DG_Buffer(1, DG_Buffer.SelectedRows(0).Index).Value.ToString())
                                        cmd.Parameters.AddWithValue("@Description", DG_Buffer(3, DG_Buffer.SelectedRows(0).Index).Value.ToString())
                                        cmd.Parameters.AddWithValue("@Qty", If(Qty, ""))
                                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                                        cmd.Parameters.AddWithValue("@Client", Description_client)
                                        ' Stock_Qty is the returned Qty here, not a sum, because
                                        ' the new row holds nothing else.
                                        cmd.Parameters.AddWithValue("@Stock_Qty", If(Qty, ""))
                                        cmd.Transaction = transaction
                                        cmd.ExecuteNonQuery()

                                        ' From here on, Stock_ID points at the new copy, so the
                                        ' return detail and the barcode printing refer to the row
                                        ' in the selected warehouse.
                                        Stock_ID = Gold_Stock_ID

                                    End If

                                End If
                            End If


                        ElseIf Inventory_Type = "Purchase Order" And Item_Type = "Bulk" Then
                            ' Bulk Purchase Order stock tracks gold weight as well as pieces, so
                            ' every path in this branch updates G_Weight_Gold together with Qty.
                            If Sold_Warehouse = CB_Warehouse.Text Then

                                ' Reads the row's current qty and G_Weight_Gold, which are the
                                ' bases for both balances written below.
                                sql = "Select qty,G_Weight_Gold from Inventory where id=@ID"


                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@ID", CStr(Stock_ID))
                                adp = New SqlDataAdapter(cmd)

                                Dim dt As New DataTable
                                cmd.Transaction = transaction
                                adp.SelectCommand.ExecuteNonQuery()
                                adp.Fill(dt)
                                DG_TEMP.DataSource = dt

                                Dim Balance_Qty As String = DG_TEMP(0, 0).Value.ToString()
                                ' Column 6 is the same cell Qty was read from for Bulk rows, so
                                ' this adds the full bulk quantity. For example, 10 in stock plus
                                ' 5 returned gives 15.
                                Balance_Qty = CInt(Balance_Qty) + CInt(DG_Buffer(6, DG_Buffer.SelectedRows(0).Index).Value.ToString())

                                Dim New_Weight_Gold As String = DG_TEMP(1, 0).Value.ToString()
                                ' Both the gold and the silver weight of the sold line are added
                                ' into G_Weight_Gold. For example, 100.5 + 20 + 0 stores 120.5.
                                ' CDbl follows the current culture's decimal separator.
                                New_Weight_Gold = CDbl(New_Weight_Gold) + CDbl(Weight_Gold) + CDbl(Weight_Silver)

                                sql = " Update Inventory set Qty = @Qty,G_Weight_Gold = @G_Weight_Gold where ID = @ID"
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@Qty", Balance_Qty)
                                cmd.Parameters.AddWithValue("@G_Weight_Gold", New_Weight_Gold)
                                cmd.Parameters.AddWithValue("@ID", CStr(Stock_ID))
                                cmd.Transaction = transaction
                                cmd.ExecuteNonQuery()

                                Dim Description_client As String

                                If T_Client.Text <> Original_Buyer Then
                                    Description_client = "Original Client: " & Original_Buyer & ", Returned To: " & T_Client.Text
                                Else
                                    Description_client = T_Client.Text
                                End If

                                ' Unlike the piece log, this entry also stores the new total
                                ' weight in Weight_Gold, next to the quantity balance.
                                sql = "Insert into inventory_Audit_log (Warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,@Barcode,@Description,@Qty,@Entry_Date,'Return Order',@Client,@Weight_Gold,@Stock_Qty )"
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                                cmd.Parameters.AddWithValue("@Barcode", DG_Buffer(1, DG_Buffer.SelectedRows(0).Index).Value.ToString())
                                cmd.Parameters.AddWithValue("@Description", DG_Buffer(3, DG_Buffer.SelectedRows(0).Index).Value.ToString())
                                cmd.Parameters.AddWithValue("@Qty", If(Qty, ""))
                                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                                cmd.Parameters.AddWithValue("@Client", Description_client)
                                cmd.Parameters.AddWithValue("@Weight_Gold", New_Weight_Gold)
                                cmd.Parameters.AddWithValue("@Stock_Qty", Balance_Qty)
                                cmd.Transaction = transaction


                                cmd.ExecuteNonQuery()

                            Else

                                '1. check if it's available in the selected warehouse, based on the barcode, in case it's not available in the currently sold warehouse

                                sql = "Select Barcode from Inventory where id=@ID"
                                ' Same barcode-based lookup as in the piece branch, so bulk stock
                                ' sold elsewhere is merged into the selected warehouse's row when
                                ' one exists.
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@ID", CStr(Stock_ID))
                                adp = New SqlDataAdapter(cmd)
                                Dim dt2 As New DataTable
                                cmd.Transaction = transaction
                                adp.SelectCommand.ExecuteNonQuery()
                                adp.Fill(dt2)
                                If dt2.Rows.Count > 0 Then

                                    Dim Barcode_Gold As String = dt2.Rows(0).ItemArray(0)

                                    ' G_Weight_Gold is fetched along with Id and Qty, so the
                                    ' matching row's weight can be increased in the same update.
                                    sql = " Select Id,Qty,G_Weight_Gold from  Inventory where Barcode=@Barcode and warehouse =@Warehouse and delete_Flag='0' "

                                    cmd = New SqlCommand(sql, con)
                                    adp = New SqlDataAdapter(cmd)
                                    cmd.Parameters.AddWithValue("@Barcode", If(Barcode_Gold, ""))
                                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)

                                    Dim dt3 As New DataTable
                                    cmd.Transaction = transaction
                                    adp.SelectCommand.ExecuteNonQuery()
                                    adp.Fill(dt3)


                                    ' A live row was found, so its quantity and weight both grow
                                    ' by the returned amounts.
                                    If dt3.Rows.Count > 0 Then

                                        Dim Gold_Stock_ID As String = dt3.Rows(0).ItemArray(0)
                                        Dim Balance_Qty As String = dt3.Rows(0).ItemArray(1)
                                        Dim New_Weight_Gold As String = dt3.Rows(0).ItemArray(2)

                                        Balance_Qty = CInt(Balance_Qty) + CInt(Qty)
                                        ' For example, a target row with 50 grams receiving 12
                                        ' grams of gold and 0 of silver is saved with 62.
                                        New_Weight_Gold = CDbl(New_Weight_Gold) + CDbl(Weight_Gold) + CDbl(Weight_Silver)

                                        sql = " Update Inventory set Qty = @Qty, G_Weight_Gold = @G_Weight_Gold where ID = @ID"
                                        cmd = New SqlCommand(sql, con)
                                        cmd.Parameters.AddWithValue("@Qty", Balance_Qty)
                                        cmd.Parameters.AddWithValue("@G_Weight_Gold", New_Weight_Gold)
                                        cmd.Parameters.AddWithValue("@ID", CStr(Gold_Stock_ID))
                                        cmd.Transaction = transaction

                                        cmd.ExecuteNonQuery()

                                        Dim Description_client As String

                                        If T_Client.Text <> Original_Buyer Then
                                            Description_client = "Original Client: " & Original_Buyer & ", Returned To: " & T_Client.Text
                                        Else
                                            Description_client = T_Client.Text
                                        End If

                                        sql = "Insert into inventory_Audit_log (Warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,@Barcode,@Description,@Qty,@Entry_Date,'Return Order',@Client,@Weight_Gold,@Stock_Qty )"
                                        cmd = New SqlCommand(sql, con)
                                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                                        cmd.Parameters.AddWithValue("@Barcode", DG_Buffer(1, DG_Buffer.SelectedRows(0).Index).Value.ToString())
                                        cmd.Parameters.AddWithValue("@Description", DG_Buffer(3, DG_Buffer.SelectedRows(0).Index).Value.ToString())
                                        cmd.Parameters.AddWithValue("@Qty", If(Qty, ""))
                                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                                        cmd.Parameters.AddWithValue("@Client", Description_client)
                                        cmd.Parameters.AddWithValue("@Weight_Gold", New_Weight_Gold)
                                        cmd.Parameters.AddWithValue("@Stock_Qty", Balance_Qty)
                                        cmd.Transaction = transaction
                                        cmd.ExecuteNonQuery()

                                    Else

                                        ' Same copy-then-adjust approach as the piece branch. This
                                        ' column list starts at Origin, so Brand,
                                        ' T_Total_Cost_before_Margin, T_Total_Cost_Margin_Increase
                                        ' and Item_Group are not copied into the new row. Qty_Inv
                                        ' is again set to '0'.
                                        sql = "insert into inventory (Origin,Location,Weight_Before_Loss,Gold_External_Calculation,Virtual_Cost_Price, Virtual_Cost_Perecentage,G_Tagged_Weight_Gold,G_Tagged_Weight_Gold2,Appraisal_Remarks, Appraisal_Details,T_Profit_Percentage_WS,T_Total_Selling_WS,Skip_Weight_Calculations,Inv_ST_MID,Dimensions1, Dimensions2, Dimensions3,Qty_Pending,Weight_Pending,Default_Discount,Warehouse,S_ID, Entry_Date, Prefix, Ref_Number, Barcode, CT_ID, Category, Sub_Category, Description, Fixed_Selling_Price, Item_Type, Set_Ref_Number, Image_File_Name, 
                      Image_File_Directory, Delete_Flag, Delete_Date, Modified_By, Inventory_Type, G_Item_Type, G_Stock_Type, G_Weight_Gold, G_Loss, G_Stock_Type2, G_Weight_Gold2, G_Loss2, G_Size, 
                      G_Color, G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price, G_Set_Pieces, G_Margin_Profit, MD_Carat, MD_Stones_Qty, OD_Carat, OD_Stones_Qty, 
                      CS_Carat, CS_Stones_Qty, T_Equivalent_Gold_18K, T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling, 
                      T_Ounce, POD_ID, PO_ID, Qty, Return_Flag, delete_by, Counter, Employee, Last_Modified, Gold_Ounce, Silver_Ounce, highlight, Fixed_Cost_Price, MD_Carat_Price, OD_Carat_Price, 
                      CS_Carat_Price, Line1, Line2, Line3, Line4, Line5, Line6, Prefix1, Prefix2, Prefix3, Qty_Inv, T_Polish, T_Settings, T_Other1, T_Other2, T_Other3, T_Other4, T_Other5, T_Other6, T_Other7, Remarks, MD_Specs, OD_Specs, CS_Specs, Image2, 
                  Labor_Gram_A, Labor_Gram_B, External_Ref_Number, External_URL, Equivalent_Platinum, Platinum_Ounce, T_Equivalent_Platinum, Show_Catalog, T_Overall_Selling, Collection, Shopify_Post, Shopify_Product_ID, Model, 
                  Shopify_Variant_ID,Image_DB, Secondary_Currency_Flag)
                      Select Origin,Location,Weight_Before_Loss,Gold_External_Calculation,Virtual_Cost_Price, Virtual_Cost_Perecentage,G_Tagged_Weight_Gold,G_Tagged_Weight_Gold2,Appraisal_Remarks, Appraisal_Details,T_Profit_Percentage_WS,T_Total_Selling_WS,Skip_Weight_Calculations,Inv_ST_MID,Dimensions1, Dimensions2, Dimensions3,Qty_Pending,Weight_Pending,Default_Discount,Warehouse,S_ID, Entry_Date, Prefix, Ref_Number, Barcode, CT_ID, Category, Sub_Category, Description, Fixed_Selling_Price, Item_Type, Set_Ref_Number, Image_File_Name, 
                      Image_File_Directory, Delete_Flag, Delete_Date, Modified_By, Inventory_Type, G_Item_Type, G_Stock_Type, G_Weight_Gold, G_Loss, G_Stock_Type2, G_Weight_Gold2, G_Loss2, G_Size, 
                      G_Color, G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price, G_Set_Pieces, G_Margin_Profit, MD_Carat, MD_Stones_Qty, OD_Carat, OD_Stones_Qty, 
                      CS_Carat, CS_Stones_Qty, T_Equivalent_Gold_18K, T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling, 
                      T_Ounce, POD_ID, PO_ID, Qty, Return_Flag, delete_by, Counter, Employee, Last_Modified, Gold_Ounce, Silver_Ounce, highlight, Fixed_Cost_Price, MD_Carat_Price, OD_Carat_Price, 
                      CS_Carat_Price, Line1, Line2, Line3, Line4, Line5, Line6, Prefix1, Prefix2, Prefix3, '0', T_Polish, T_Settings, T_Other1, T_Other2, T_Other3, T_Other4, T_Other5, T_Other6, T_Other7, Remarks, MD_Specs, OD_Specs, CS_Specs, Image2, 
                  Labor_Gram_A, Labor_Gram_B, External_Ref_Number, External_URL, Equivalent_Platinum, Platinum_Ounce, T_Equivalent_Platinum, Show_Catalog, T_Overall_Selling, Collection, Shopify_Post, Shopify_Product_ID, Model, 
                  Shopify_Variant_ID,Image_DB, Secondary_Currency_Flag
 from Inventory where Id=@ID  ;SELECT SCOPE_IDENTITY() "

                                        cmd = New SqlCommand(sql, con)
                                        cmd.Parameters.AddWithValue("@ID", CStr(Stock_ID))
                                        cmd.Transaction = transaction
                                        Dim Gold_Stock_ID As Integer = cmd.ExecuteScalar()

                                        ' The new row's weight is just the returned gold plus
                                        ' silver, because it starts empty. For example, 12 + 3
                                        ' gives 15.
                                        Dim New_Weight_Gold As String = CDbl(Weight_Gold) + CDbl(Weight_Silver)

                                        sql = "Update Inventory Set Warehouse=@Warehouse, Qty = @Qty,G_Weight_Gold =@G_Weight_Gold " & " where ID = @ID"
                                        cmd = New SqlCommand(sql, con)
                                        cmd.Parameters.AddWithValue("@G_Weight_Gold", New_Weight_Gold)
                                        cmd.Parameters.AddWithValue("@ID", CStr(Gold_Stock_ID))
                                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                                        cmd.Parameters.AddWithValue("@Qty", If(Qty, ""))
                                        cmd.Transaction = transaction

                                        cmd.ExecuteNonQuery()

                                        Dim Description_client As String

                                        If T_Client.Text <> Original_Buyer Then
                                            Description_client = "Original Client: " & Original_Buyer & ", Returned To: " & T_Client.Text
                                        Else
                                            Description_client = T_Client.Text
                                        End If

                                        sql = "Insert into inventory_Audit_log (Warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,@Barcode,@Description,@Qty,@Entry_Date,'Return Order',@Client,@Weight_Gold,@Stock_Qty )"
                                        cmd = New SqlCommand(sql, con)
                                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                                        cmd.Parameters.AddWithValue("@Barcode", DG_Buffer(1, DG_Buffer.SelectedRows(0).Index).Value.ToString())
                                        cmd.Parameters.AddWithValue("@Description", DG_Buffer(3, DG_Buffer.SelectedRows(0).Index).Value.ToString())
                                        cmd.Parameters.AddWithValue("@Qty", If(Qty, ""))
                                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                                        cmd.Parameters.AddWithValue("@Client", Description_client)
                                        cmd.Parameters.AddWithValue("@Weight_Gold", New_Weight_Gold)
                                        ' As with the piece copy, the balance logged equals the
                                        ' returned quantity, since the new row holds only that.
                                        cmd.Parameters.AddWithValue("@Stock_Qty", If(Qty, ""))
                                        cmd.Transaction = transaction
                                        cmd.ExecuteNonQuery()

                                        ' The return detail and barcode printing now refer to the
                                        ' new bulk row.
                                        Stock_ID = Gold_Stock_ID

                                    End If

                                End If
                            End If

                        ElseIf Inventory_Type = "Stones" Then


                            ' Stones use the named Weight_Diamond_A column, which replaces the
                            ' value read from column 14 earlier.
                            Weight_Diamond = DG_Buffer("Weight_Diamond_A", DG_Buffer.SelectedRows(0).Index).Value.ToString()


                            Dim Final_Price_Stone As String = DG_Buffer("Final_Price", DG_Buffer.SelectedRows(0).Index).Value.ToString()
                            Dim Cost_Price_Stone As String = DG_Buffer("Cost_Price", DG_Buffer.SelectedRows(0).Index).Value.ToString()
                            Dim Carat_Stone As String = DG_Buffer("Carat_R", DG_Buffer.SelectedRows(0).Index).Value.ToString()
                            ' Prices per carat are taken from the sold line. For example, a final
                            ' price of 1000 for 2 carats gives 500 per carat. A Weight_Diamond of
                            ' 0 makes the division infinite or NaN, which the later CInt and CDbl
                            ' steps do not catch on their own.
                            Selling_Price_Carat = (CDbl(Final_Price_Stone) / CDbl(Weight_Diamond))
                            Cost_Price_Carat = (CDbl(Cost_Price_Stone) / CDbl(Weight_Diamond))


                            ' Reads the stone row's current carats and stone count, together with
                            ' the flags that decide which inputs are required.
                            sql = "Select carat,stone_size,Stones_qty,NoStones_Flag,
                             Barcode,Warehouse,Sell_Stone_Per_Piece,Parcel ,Certificate_Flag
                            from Stones_Inventory where id=@ID"


                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@ID", CStr(Stock_ID))
                            adp = New SqlDataAdapter(cmd)

                            Dim dt As New DataTable
                            cmd.Transaction = transaction
                            adp.SelectCommand.ExecuteNonQuery()
                            adp.Fill(dt)
                            DG_TEMP.DataSource = dt

                            Dim Stone_Size As String = DG_TEMP(1, 0).Value.ToString()

                            ' Column 4 of the result is Barcode, used only for the gems audit
                            ' entry.
                            Dim Barcode_Gold As String = DG_TEMP(4, 0).Value.ToString()
                            Dim Sell_Stone_Per_Piece As String = DG_TEMP("Sell_Stone_Per_Piece", 0).Value.ToString.Trim
                            Dim NoStones_Flag As String = DG_TEMP("NoStones_Flag", 0).Value.ToString.Trim
                            Dim Certificate_Flag As String = DG_TEMP("Certificate_Flag", 0).Value.ToString.Trim
                            Dim Parcel As String = DG_TEMP("Parcel", 0).Value.ToString.Trim
                            ' Qty is replaced by the stone count currently in stock. From here on,
                            ' for stones it means the existing count, not the requested return.
                            Qty = DG_TEMP("Stones_qty", 0).Value.ToString

                            ' A certified stone is returned whole, so the carat box is filled with
                            ' the full sold weight.
                            If Certificate_Flag.Trim = "1" Then
                                T_Carat.Text = Weight_Diamond

                            End If


                            ' Stones sold per piece or with a certificate default to a count of
                            ' one when none was typed.
                            If (Sell_Stone_Per_Piece = "1" Or Certificate_Flag = "1") And T_Qty.Text = "" Then
                                T_Qty.Text = "1"
                            End If

                            ' These checks run after the transaction began but before any write in
                            ' this branch. Exiting skips Commit, the Finally closes the
                            ' connection, and nothing has been changed.
                            If Sell_Stone_Per_Piece.Trim = "1" And T_Carat.Text = "" And Parcel.Trim = "1" Then
                                Cls_Other_Functions.LocalizedMsgBox("Carat is mandatory", MsgBoxStyle.Information)
                                Exit Sub
                            End If

                            ' Ordinary stones, neither per piece nor certified, always need a
                            ' carat amount.
                            If T_Carat.Text = "" And Sell_Stone_Per_Piece <> "1" And Certificate_Flag <> "1" Then
                                Cls_Other_Functions.LocalizedMsgBox("Carat is mandatory", MsgBoxStyle.Information)
                                Exit Sub
                            End If

                            ' A stone count is required only when the row tracks stones
                            ' (NoStones_Flag "0") and is neither certified nor sold per piece.
                            If T_Qty.Text = "" And NoStones_Flag = "0" And Certificate_Flag <> "1" And Sell_Stone_Per_Piece <> "1" Then
                                Cls_Other_Functions.LocalizedMsgBox("Stone Qty is mandatory", MsgBoxStyle.Information)
                                Exit Sub
                            End If

                            ' An empty or non-numeric T_Carat reaching here makes CDbl throw, and
                            ' the Catch turns that into a rollback and the "Operation Failed"
                            ' message.
                            If CDbl(T_Carat.Text) > CDbl(Weight_Diamond) Then
                                Cls_Other_Functions.LocalizedMsgBox("Returned amount greater than sold", MsgBoxStyle.Information)
                                Exit Sub
                            End If

                            ' Carat_R is the carat balance on the order line. The Order_Details
                            ' update at the end lowers it by each return, so repeated returns
                            ' cannot exceed what was sold.
                            If CDbl(T_Carat.Text) > CDbl(Carat_Stone) Then
                                Cls_Other_Functions.LocalizedMsgBox("Returned amount greater than available", MsgBoxStyle.Information)
                                Exit Sub
                            End If


                            ' An empty count becomes 0, so the sum below and the audit and return
                            ' rows get a number.
                            If T_Qty.Text = "" Then
                                T_Qty.Text = "0"
                            End If
                            Carat = DG_TEMP(0, 0).Value.ToString()
                            ' The new balances are the current stock plus the returned amounts.
                            ' For example, 3.2 ct + 0.5 ct = 3.7 ct, and 10 stones + 2 = 12.
                            Dim Carat_S As String = CDbl(Carat) + CDbl(T_Carat.Text)
                            Dim Qty_S As String = CDbl(Qty) + CDbl(T_Qty.Text)


                            ' Stones always go back to their own Stones_Inventory row. This branch
                            ' never checks Sold_Warehouse and never creates a copy.
                            sql = "Update Stones_Inventory set Carat = @Carat ,Stones_qty=@Stones_qty
                                                     where ID =@ID"

                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@Carat", Carat_S)
                            cmd.Parameters.AddWithValue("@Stones_qty", Qty_S)
                            cmd.Parameters.AddWithValue("@ID", CStr(Stock_ID))
                            cmd.Transaction = transaction


                            cmd.ExecuteNonQuery()


                            ' The gems log stores the returned carats and stones (CT, Stones) next
                            ' to the new balances.
                            sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,
                                Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
                               Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,
                                @CT,@Stones,@CT_Balance,@Stones_Balance) 
            "

                            cmd = New SqlCommand(sql, con)

                            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                            ' The employee name is stored in upper case here, unlike the inventory
                            ' audit entries, which store it as typed.
                            cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode_Gold
                            cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Return Order"
                            cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = T_Carat.Text
                            cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = T_Qty.Text
                            cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Carat_S
                            cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Qty_S
                            cmd.Parameters.Add("@Description", SqlDbType.VarChar).Value = T_Client.Text
                            ' Warehouse comes from the stone row itself, not from CB_Warehouse,
                            ' which matches the stone being restored to its own row.
                            cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = DG_TEMP("Warehouse", 0).Value.ToString()

                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()

                        End If

                    Else

                        ' Reached only when the requested quantity exceeds column 5. Nothing has
                        ' been written yet at this point.
                        Cls_Other_Functions.LocalizedMsgBox("Requested Qty can't be refunded, check if the Qty is greater than the qty sold", MsgBoxStyle.Information)
                        Exit Sub
                    End If

                    ' Bulk and stone lines take the line total from column 4 as it stands. Other
                    ' lines multiply column 4 by the quantity. For example, a unit price of 50 × 3
                    ' gives 150.
                    If Item_Type = "Bulk" Or Inventory_Type = "Stones" Then
                        Total_Price = CDbl(DG_Buffer(4, DG_Buffer.SelectedRows(0).Index).Value.ToString())
                    Else
                        Total_Price = CDbl(DG_Buffer(4, DG_Buffer.SelectedRows(0).Index).Value.ToString()) * CDbl(Qty)
                    End If

                    Item_Discount = DG_Buffer(8, DG_Buffer.SelectedRows(0).Index).Value.ToString()

                    ' The discount is a percentage of the total. For example, 200 with a 10
                    ' discount gives 200 - 200 × 0.01 × 10 = 180.
                    Final_Price = CDbl(Total_Price) - CDbl(Total_Price) * 0.01 * CDbl(Item_Discount)

                    ' Column 2 is the order-detail row ID. It is stored as od_id and is the key
                    ' for the Qty_r or Carat_R update below.
                    T_ID.Text = DG_Buffer(2, DG_Buffer.SelectedRows(0).Index).Value.ToString()

                    Cost_Price = DG_Buffer(19, DG_Buffer.SelectedRows(0).Index).Value.ToString()
                    ' The selling price per unit is column 23 divided by the original quantity.
                    ' For example, 300 / 3 = 100. An original quantity of 0 would make this
                    ' division infinite or NaN.
                    Money_Selling_Price = CDbl(DG_Buffer(23, DG_Buffer.SelectedRows(0).Index).Value.ToString()) / CDbl(DG_Buffer("QTY Original", DG_Buffer.SelectedRows(0).Index).Value.ToString())
                    Weight_995 = DG_Buffer(24, DG_Buffer.SelectedRows(0).Index).Value.ToString()
                    Vat_Percentage = DG_Buffer(25, DG_Buffer.SelectedRows(0).Index).Value.ToString()
                    VAT_Amount = DG_Buffer(26, DG_Buffer.SelectedRows(0).Index).Value.ToString()

                    ' Records the return line for non-stone items. Return_Number,
                    ' Fixed_Ounce_Price, Gold_Value_Delta and delete_Flag are written as '0' here.
                    If Inventory_Type <> "Stones" Then

                        sql = " Insert Into Order_Return_Details ( Gold_Ounce,Fixed_Ounce_Price , Gold_Value_Delta,Money_Selling_Price,Weight_995,Vat_Percentage,Vat_Amount,Warehouse,Return_Number,
                            Invoice_number,Entry_Date,Description,Price,Qty,Total_Price,Total_Cost,Item_Discount,
                        Final_Price,Stock_ID,Employee,od_id,delete_Flag) values (@Gold_Ounce,'0','0',@Money_Selling_Price,@Weight_995,@Vat_Percentage,@Vat_Amount,
                          @Warehouse,'0',@Invoice_number
                          ,@Entry_Date,@Description,
                          @Price, @Qty,@Total_Price,@Total_Cost,@Item_Discount,@Final_Price,
                          @Stock_ID, @Employee,@od_id,'0')"


                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Gold_Ounce", If(Frm_Main.Gold_Ounce, ""))
                        cmd.Parameters.AddWithValue("@Money_Selling_Price", If(Money_Selling_Price, ""))
                        cmd.Parameters.AddWithValue("@Weight_995", If(Weight_995, ""))
                        cmd.Parameters.AddWithValue("@Vat_Percentage", If(Vat_Percentage, ""))
                        cmd.Parameters.AddWithValue("@Vat_Amount", If(VAT_Amount, ""))
                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                        cmd.Parameters.AddWithValue("@Invoice_number", T_Invoice_Number.Text)
                        ' Entry_Date comes from the form's Return_Date field, not from Now as in
                        ' the audit logs.
                        cmd.Parameters.AddWithValue("@Entry_Date", If(Return_Date, ""))
                        cmd.Parameters.AddWithValue("@Description", DG_Buffer(3, DG_Buffer.SelectedRows(0).Index).Value.ToString())
                        cmd.Parameters.AddWithValue("@Price", DG_Buffer(4, DG_Buffer.SelectedRows(0).Index).Value.ToString())
                        cmd.Parameters.AddWithValue("@Qty", If(Qty, ""))
                        cmd.Parameters.AddWithValue("@Total_Price", If(Total_Price, ""))
                        cmd.Parameters.AddWithValue("@Total_Cost", If(Cost_Price, ""))
                        cmd.Parameters.AddWithValue("@Item_Discount", If(Item_Discount, ""))
                        cmd.Parameters.AddWithValue("@Final_Price", If(Final_Price, ""))
                        cmd.Parameters.AddWithValue("@Stock_ID", CStr(Stock_ID))
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@od_id", T_ID.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                    Else

                        ' Stone values are scaled by the returned carats. For example, 500 per
                        ' carat × 0.5 ct = 250. The same figure is stored as Price, Total_Price
                        ' and Final_Price.
                        Dim Price_per_gram As String = CDbl(Selling_Price_Carat) * CDbl(T_Carat.Text)
                        Dim Cost_Price_GT As String = CDbl(Cost_Price_Carat) * CDbl(T_Carat.Text)

                        ' Stone returns also store Returned_Carat. Money_Selling_Price and
                        ' Weight_995 are written as '0', and Qty is the typed stone count.
                        sql = " Insert Into Order_Return_Details (Gold_Ounce,Fixed_Ounce_Price , Gold_Value_Delta, Returned_Carat,Money_Selling_Price,Weight_995 ,Vat_Percentage,Vat_Amount,Warehouse,Return_Number,
                            Invoice_number,Entry_Date,Description,Price,Qty,Total_Price,Total_Cost,Item_Discount,
                        Final_Price,Stock_ID,Employee,od_id,delete_Flag) values (@Gold_Ounce,'0','0',@Returned_Carat,'0','0',@Vat_Percentage,@Vat_Amount,
                          @Warehouse,'0',@Invoice_number
                          ,@Entry_Date,@Description,
                          @Price, @Qty,@Total_Price,@Total_Cost,@Item_Discount,@Final_Price,
                          @Stock_ID, @Employee,@od_id,'0')"


                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Gold_Ounce", If(Frm_Main.Gold_Ounce, ""))
                        cmd.Parameters.AddWithValue("@Returned_Carat", T_Carat.Text)
                        cmd.Parameters.AddWithValue("@Vat_Percentage", If(Vat_Percentage, ""))
                        cmd.Parameters.AddWithValue("@Vat_Amount", If(VAT_Amount, ""))
                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                        cmd.Parameters.AddWithValue("@Invoice_number", T_Invoice_Number.Text)
                        cmd.Parameters.AddWithValue("@Entry_Date", If(Return_Date, ""))
                        cmd.Parameters.AddWithValue("@Description", DG_Buffer(3, DG_Buffer.SelectedRows(0).Index).Value.ToString())
                        cmd.Parameters.AddWithValue("@Price", Price_per_gram)
                        cmd.Parameters.AddWithValue("@Qty", T_Qty.Text)
                        cmd.Parameters.AddWithValue("@Total_Price", Price_per_gram)
                        cmd.Parameters.AddWithValue("@Total_Cost", Cost_Price_GT)
                        cmd.Parameters.AddWithValue("@Item_Discount", If(Item_Discount, ""))
                        cmd.Parameters.AddWithValue("@Final_Price", Price_per_gram)
                        cmd.Parameters.AddWithValue("@Stock_ID", CStr(Stock_ID))
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@od_id", T_ID.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                    End If

                    If Inventory_Type <> "Stones" Then
                        ' Lowers the order line's Qty_r by the quantity returned, so the next
                        ' return of this line is measured against the smaller figure.
                        sql = " Update Order_Details set Qty_r = Qty_r - @Qty where  id = @od_id"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Qty", If(Qty, ""))
                        cmd.Parameters.AddWithValue("@od_id", T_ID.Text)
                        cmd.Transaction = transaction


                        cmd.ExecuteNonQuery()
                    Else
                        ' Stones lower Carat_R by the returned carats. This is the same field the
                        ' "greater than available" check compares against.
                        sql = " Update Order_Details set Carat_R = Carat_R - @Carat where  id = @od_id"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Carat", T_Carat.Text)
                        cmd.Parameters.AddWithValue("@od_id", T_ID.Text)
                        cmd.Transaction = transaction


                        cmd.ExecuteNonQuery()
                    End If

                End If

                ' Print turns to "1" only if the barcode lookup below finds the restored stock
                ' row.
                Dim Print As String = "0"

                ' The lookup uses Stock_ID, which may already point at the copied row, so the
                ' label belongs to the stock that actually received the item.
                If Frm_Main.Return_Item_Print_Stock_Barcode.Trim = "1" Then

                    If Inventory_Type = "Purchase Order" Then
                        sql = "Select Barcode, Warehouse from Inventory where id=@ID"
                    ElseIf Inventory_Type = "Production" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
                        sql = "Select Barcode, Warehouse from Inventory where id=@ID"
                    ElseIf Inventory_Type = "Stones" Then
                        sql = "Select Barcode, Warehouse from Stones_Inventory where id=@ID"
                    End If

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", CStr(Stock_ID))
                    adp = New SqlDataAdapter(cmd)

                    ' DsPrintLabel is cleared before filling so that rows from an earlier return
                    ' are not printed again.
                    DsPrintLabel.Clear()
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DsPrintLabel)

                    If DsPrintLabel.Rows.Count >= 1 Then
                        Print = "1"
                    End If

                End If


                ' The commit comes before any printing dialog, so the return is saved whatever the
                ' user answers. A later failure still reaches the Catch, but the data stays
                ' committed.
                transaction.Commit()

                If Print = "1" Then

                    ' Purchase Order items, bulk or piece, are printed through the gold
                    ' maintenance form.
                    If Inventory_Type = "Purchase Order" Then
                        Dim response As MsgBoxResult

                        response = Cls_Other_Functions.LocalizedMsgBox("Do you want to print the Item Barcode ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm !")

                        If response = vbYes Then

                            ' The order matters. The form is shown, its search fields are set, the
                            ' search fills DG, the first row is selected and loaded by the
                            ' cell-click handler, and only then is the barcode printed. The form
                            ' is closed at the end.
                            Frm_Operations_Inventory_Maintenance_Gold.Show()
                            Frm_Operations_Inventory_Maintenance_Gold.T_S_Barcode.Text = DsPrintLabel.Rows(0).ItemArray(0).trim
                            Frm_Operations_Inventory_Maintenance_Gold.CB_Warehouse_Search.Text = DsPrintLabel.Rows(0).ItemArray(1).trim
                            Frm_Operations_Inventory_Maintenance_Gold.B_Search_Click(Nothing, Nothing)
                            Frm_Operations_Inventory_Maintenance_Gold.DG.Rows(0).Selected = True
                            Frm_Operations_Inventory_Maintenance_Gold.DG_CellContentClick(Nothing, Nothing)
                            Frm_Operations_Inventory_Maintenance_Gold.B_Print_Barcode_Click(Nothing, Nothing)
                            Frm_Operations_Inventory_Maintenance_Gold.Close()

                        End If
                    ElseIf Inventory_Type = "Production" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then

                        Dim response As MsgBoxResult

                        response = Cls_Other_Functions.LocalizedMsgBox("Do you want to print the Item Barcode ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm !")

                        If response = vbYes Then

                            ' Production, Diamond PO and Gold PO items use the production
                            ' maintenance form, driven in the same order.
                            Frm_Operations_Inventory_Maintenance_Production.Show()


                            Frm_Operations_Inventory_Maintenance_Production.T_S_Barcode.Text = DsPrintLabel.Rows(0).ItemArray(0).trim
                            Frm_Operations_Inventory_Maintenance_Production.CB_Warehouse_Search.Text = DsPrintLabel.Rows(0).ItemArray(1).trim
                            Frm_Operations_Inventory_Maintenance_Production.B_Search_Click(Nothing, Nothing)
                            Frm_Operations_Inventory_Maintenance_Production.DG.Rows(0).Selected = True
                            Frm_Operations_Inventory_Maintenance_Production.DG_CellContentClick(Nothing, Nothing)
                            Frm_Operations_Inventory_Maintenance_Production.B_Print_Barcode_Click(Nothing, Nothing)
                            Frm_Operations_Inventory_Maintenance_Production.Close()

                        End If
                    ElseIf Inventory_Type = "Stones" Then
                        Dim response As MsgBoxResult
                        response = Cls_Other_Functions.LocalizedMsgBox("Do you want to print the Item Barcode ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm !")

                        If response = vbYes Then

                            ' Stones are looked up by T_S_Ref_Number on the gems form. It is
                            ' filled with the stone row's Barcode value.
                            Frm_Operations_Inventory_Maintenance_Gems.Show()
                            Frm_Operations_Inventory_Maintenance_Gems.T_S_Ref_Number.Text = DsPrintLabel.Rows(0).ItemArray(0).trim
                            Frm_Operations_Inventory_Maintenance_Gems.CB_S_Warehouse.Text = DsPrintLabel.Rows(0).ItemArray(1).trim
                            Frm_Operations_Inventory_Maintenance_Gems.B_Search_Click(Nothing, Nothing)
                            Frm_Operations_Inventory_Maintenance_Gems.DG.Rows(0).Selected = True
                            Frm_Operations_Inventory_Maintenance_Gems.DG_CellContentClick(Nothing, Nothing)
                            Frm_Operations_Inventory_Maintenance_Gems.B_Print_Barcode_Click(Nothing, Nothing)
                            Frm_Operations_Inventory_Maintenance_Gems.Close()

                        End If

                    End If

                End If


            Catch ex As Exception
                ' After Commit or Rollback, SqlTransaction.Connection is Nothing. This guard
                ' therefore skips Rollback when the failure came after Commit, for example while
                ' printing.
                If Not transaction Is Nothing AndAlso transaction.Connection IsNot Nothing Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then con.Close()

                ' Marking the failure stops the refresh and input clearing after the Try, so the
                ' user's entries stay on screen for another attempt.
                Transaction_Failed = "1"


                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Finally


                ' Runs on every exit path, including the Exit Sub validations, so the next click
                ' opens the connection and begins a new transaction.
                If con.State = ConnectionState.Open Then con.Close()
            End Try

            ' The inputs are cleared and the views reloaded only after a committed return. Exits
            ' from validation or the quantity check leave the screen unchanged.
            If Transaction_Failed = "0" Then
                T_Item_Qty.Clear()
                T_Item_Qty.Focus()

                T_Qty.Clear()

                T_Carat.Clear()
                ' Focus is set twice, and T_Carat receives it last.
                T_Carat.Focus()


                ' The reloads happen after the connection is closed, so they show the committed
                ' return rows and totals.
                load_Order_Charge_Details()
                load_Order_Return_Details()
                Load_Return_Sum()

            End If
        End If

    End Sub

End Class
