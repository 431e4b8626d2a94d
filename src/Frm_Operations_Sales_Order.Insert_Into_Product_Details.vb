' Records one sales-order line and takes its stock out of inventory inside a single SQL
' transaction. Insert_Into_Product_Details reads form-level fields and the selected DG_Main row,
' puts defaults into empty values, and works out the invoiced gold weight and the VAT. It then
' inserts an Order_Details row and, depending on the checked inventory radio button, decrements
' Inventory or Stones_Inventory, reads the new balance back and writes an audit row; for pieces it
' may also push the new quantity to Shopify. Every query reuses the form's shared con, cmd, Adp
' and transaction fields, so the steps must run strictly one after another. To_Sql_Text converts
' each value to text before it is bound as a parameter.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports Seagull.BarTender.Print
Imports System.Net.Sockets
Imports DevExpress.XtraBars.Docking.Helpers
Imports System.Drawing.Printing

Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one order line and its stock movement as a single unit, so either all of the inserts
    ''' and updates are committed or none are. Callers learn the outcome through Transaction_Failed,
    ''' which ends as "0" on success and "1" when any step threw and was rolled back. The method
    ''' relies on many fields already set by the caller (prices, weights, Stock_Id, Item_Type and
    ''' others), and on DG_Main having a selected row when the item is not a service.
    ''' </summary>
    Sub Insert_Into_Product_Details()
        Try
            ' Starts from a freshly opened connection so that no earlier state carries into this
            ' transaction.
            If con.State = ConnectionState.Open Then con.Close()
            ' Cleared before Open so that, if Open or BeginTransaction throws, the handler below
            ' sees Nothing and does not roll back a transaction left over from an earlier call.
            transaction = Nothing
            con.Open()
            ' Every command below has its Transaction property set to this object; SqlClient
            ' refuses to run a command on a connection with a pending local transaction unless the
            ' command is enlisted in it.
            transaction = con.BeginTransaction
            ' Reset at the start so a failure flag from an earlier call does not survive a
            ' successful run.
            Transaction_Failed = "0"

            ' Empty strings are replaced with "0" here and below because these values later go
            ' through CDbl or into numeric columns, and CDbl("") throws.
            If Weight_Diamond_A = "" Then
                Weight_Diamond_A = "0"
            End If
            If Weight_Diamond_b = "" Then
                Weight_Diamond_b = "0"
            End If
            If Weight_OS = "" Then
                Weight_OS = "0"
            End If

            ' The invoiced gold weight is always rebuilt from scratch here, and only then summed
            ' from the grid.
            Weight_Gold_Invoice = "0"

            If Calculated_Labor_Cost_Price = "" Then
                Calculated_Labor_Cost_Price = "0"
            End If
            If Calculated_Labor_Selling_Price = "" Then
                Calculated_Labor_Selling_Price = "0"
            End If

            ' Service items skip the grid lookup and start from zero gold weight, which the
            ' fallback below then replaces with Gold_Weight.
            If Service_Item_Flag <> "1" Then
                ' Column 11 is compared with metal names and column 12 holds its weight; the
                ' weight counts only when the metal is neither Silver nor Platinum and the cell is
                ' non-empty. SelectedRows(0) throws if no row is selected, which sends control to
                ' the outer handler.
                If DG_Main.Item(11, DG_Main.SelectedRows(0).Index).Value.ToString <> "Silver" _
                        And DG_Main.Item(11, DG_Main.SelectedRows(0).Index).Value.ToString <> "Platinum" And DG_Main.Item(12, DG_Main.SelectedRows(0).Index).Value.ToString <> "" Then
                    ' The Double plus String sum is numeric in VB and is stored back as text; for
                    ' example "0" plus "3.5" gives "3.5".
                    Weight_Gold_Invoice = CDbl(Weight_Gold_Invoice) + DG_Main.Item(12, DG_Main.SelectedRows(0).Index).Value.ToString
                End If

                ' The second metal pair, in columns 33 and 34, is added the same way; for example
                ' Gold 3.5 in column 12 and Gold 2 in column 34 give 5.5.
                Try
                    If DG_Main.Item(33, DG_Main.SelectedRows(0).Index).Value.ToString <> "Silver" _
                    And DG_Main.Item(33, DG_Main.SelectedRows(0).Index).Value.ToString <> "Platinum" And DG_Main.Item(34, DG_Main.SelectedRows(0).Index).Value.ToString <> "" Then
                        Weight_Gold_Invoice = CDbl(Weight_Gold_Invoice) + DG_Main.Item(34, DG_Main.SelectedRows(0).Index).Value.ToString
                    End If
                Catch ex As Exception
                    ' Any error while reading the second pair resets the whole total to "0",
                    ' including the first pair's weight, so the fallback below then applies.
                    Weight_Gold_Invoice = "0"
                End Try
            Else
                Weight_Gold_Invoice = "0"
            End If


            ' A zero sum or a Bulk item falls back to Gold_Weight. For example, with columns 11/33
            ' set to Silver and Platinum the sum stays "0", so Gold_Weight is used instead.
            If Weight_Gold_Invoice = "0" Or Item_Type = "Bulk" Then
                Weight_Gold_Invoice = Gold_Weight
            End If



            If Silver_Weight = "" Then
                Silver_Weight = "0"
            End If

            If Platinum_Weight = "" Then
                Platinum_Weight = "0"
            End If

            ' With no item type, the line is treated as STONE; this also keeps it out of the Piece
            ' and Bulk stock branches below.
            If Item_Type = "" Then
                Item_Type = "STONE"
            End If

            ' Any Gold_Weight other than the exact text "0", including an empty string, produces
            ' "18K"; only "0" produces "STONE".
            If Stock_Type = "" Then
                If Gold_Weight <> "0" Then
                    Stock_Type = "18K"
                Else
                    Stock_Type = "STONE"
                End If
            End If

            If Cost_Extra = "" Then
                Cost_Extra = "0"
            End If

            ' CT_ID is sent as "0" rather than empty, both to the category VAT lookup and to the
            ' insert.
            If CT_ID = "" Then
                CT_ID = "0"
            End If
            If Unit_Selling_Price = "" Then
                Unit_Selling_Price = "0"
            End If
            ' With no separate money selling price, the line's Total_Price is stored in its place.
            If Money_Selling_Price = "" Then
                Money_Selling_Price = Total_Price
            End If


            ' The VAT rate comes from the customer's country when VAT_Type is "Country", otherwise
            ' from the item's category, or from the Repairs category for service items. The
            ' country path leaves Tax_On_Net_Profit at whatever value it already held.
            If Frm_Main.VAT_Type = "Country" Then

                Try
                    sql = "Select VAT from Setup_Country_Map SC Where Country=@Country "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Country", To_Sql_Text(Country))
                    Adp = New SqlClient.SqlDataAdapter(cmd)
                    Dim dt_Country_Tax As New DataTable
                    cmd.Transaction = transaction
                    Adp.SelectCommand.ExecuteNonQuery()
                    Adp.Fill(dt_Country_Tax)

                    ' An unknown country gives a zero rate rather than an error.
                    If dt_Country_Tax.Rows.Count = 0 Then
                        VAT_Percentage = "0"
                    Else
                        VAT_Percentage = dt_Country_Tax.Rows(0)("VAT")
                    End If

                Catch ex As Exception
                    ' Any failure in the country lookup is swallowed here and gives a zero rate,
                    ' so the order line is still written.
                    VAT_Percentage = "0"


                End Try
            Else


                ' Non-service items use their own category row; Rows(0) throws when no category
                ' matches, and the catch then sets the rate to "0" but leaves Tax_On_Net_Profit
                ' unchanged.
                If Service_Item_Flag <> "1" Then

                    Try
                        sql = "Select VAT, Tax_On_Net_Profit from Setup_Category SC Where ID=@CT_ID "
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@CT_ID", To_Sql_Text(CT_ID))
                        Adp = New SqlClient.SqlDataAdapter(cmd)
                        Dim dt_Category_Tax As New DataTable
                        cmd.Transaction = transaction
                        Adp.SelectCommand.ExecuteNonQuery()
                        Adp.Fill(dt_Category_Tax)
                        VAT_Percentage = dt_Category_Tax.Rows(0)("VAT")
                        ' Trim is late-bound on the cell value, and the result is later tested
                        ' with CDbl against 1.
                        Tax_On_Net_Profit = dt_Category_Tax.Rows(0)("Tax_On_Net_Profit").trim

                    Catch ex As Exception
                        VAT_Percentage = "0"
                    End Try

                Else

                    ' Service items use the Repairs category that is not flagged deleted. This
                    ' lookup has no local handler, so a database error here rolls back the whole
                    ' order line.
                    sql = "Select VAT, Tax_On_Net_Profit from Setup_Category SC Where Category='Repairs' and Delete_Flag='0' "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    Adp = New SqlClient.SqlDataAdapter(cmd)
                    Dim dt_Repairs_Tax As New DataTable
                    cmd.Transaction = transaction
                    Adp.SelectCommand.ExecuteNonQuery()
                    Adp.Fill(dt_Repairs_Tax)
                    ' Without a Repairs row both values default to "0", which keeps the CDbl calls
                    ' below from failing.
                    If dt_Repairs_Tax.Rows.Count > 0 Then
                        VAT_Percentage = dt_Repairs_Tax.Rows(0)("VAT")
                        Tax_On_Net_Profit = dt_Repairs_Tax.Rows(0)("Tax_On_Net_Profit").trim
                    Else
                        VAT_Percentage = "0"
                        Tax_On_Net_Profit = "0"
                    End If

                End If

            End If

            If Default_Discount = "" Then
                Default_Discount = "0"
            End If
            ' The stop-sales-tax checkbox overrides any looked-up rate after the lookup, so the
            ' VAT amount below comes out as zero in every mode.
            If CB_Stop_Sales_TAX.Checked = True Then
                VAT_Percentage = "0"
            End If

            ' A lookup can return an empty string; it is turned into "0" here because the VAT
            ' formulas call CDbl on it.
            If VAT_Percentage = "" Then
                VAT_Percentage = "0"
            End If
            ' Mode "1" adds VAT on top of Final_Price; any other mode treats Final_Price as
            ' already including VAT and extracts the tax from it.
            If Frm_Main.Sales_VAT_Calculations = "1" Then

                ' Example with 5% VAT and Final_Price 105: 5 * 0.01 * 105 = 5.25.
                VAT_Amount = CDbl(VAT_Percentage) * 0.01 * CDbl(Final_Price)
                ' When tax is charged on net profit, only the margin is taxed. For example,
                ' Final_Price 105 and Cost_Price 80 at 5% give 0.05 * 25 = 1.25, and the same
                ' formula is used in both modes.
                If CDbl(Tax_On_Net_Profit) = 1 Then
                    VAT_Amount = CDbl(VAT_Percentage) * 0.01 * (CDbl(Final_Price) - CDbl(Cost_Price))
                End If

            Else

                ' Example with 5% VAT and Final_Price 105: 105 - 105 / 1.05 = 105 - 100 = 5.
                VAT_Amount = CDbl(Final_Price) - (CDbl(Final_Price) / (1 + CDbl(VAT_Percentage) * 0.01))
                If CDbl(Tax_On_Net_Profit) = 1 Then
                    VAT_Amount = CDbl(VAT_Percentage) * 0.01 * (CDbl(Final_Price) - CDbl(Cost_Price))
                End If

            End If

            ' Carat is only meaningful for stones, so any other inventory type stores a carat of
            ' "0" in Carat_R. The text box itself is changed, and the gem branches below read it
            ' again.
            If Inventory_Type <> "Stones" Then
                T_Carat.Text = "0"
            End If

            ' Fixed_Ounce_Price, Gold_Value_Delta and delete_flag are written as the literal '0'.
            ' The one @Qty feeds both Qty and Qty_R, and @Final_Price feeds both Final_Price and
            ' Appraisal_Price. The current gold, silver and platinum ounce prices from Frm_Main
            ' are stored with the line.
            sql = " Insert into Order_Details ( Fixed_Ounce_Price , Gold_Value_Delta,Carat_R,Labor_Cost_Price,Labor_Selling_Price,Default_Discount,VAT_Percentage,VAT_Amount,Weight_995,Unit_Price,Warehouse,Gold_Ounce,Silver_Ounce,Platinum_Ounce,O_ID,Operation_day,Operation_Day_Order_id,Shift_ID,Entry_Date, Inventory_Type,Item_Type,Stock_Type,Stock_ID,Barcode,Description,Price,Qty,Qty_R,Total_Price,Money_Selling_Price,Item_Discount,Final_Price,Appraisal_Price,Cost_price,Cost_Extra, C_ID,CT_ID,S_ID,delete_flag,Counter,Employee, Weight_Gold,Weight_Silver,Weight_Platinum,Weight_Diamond_A,Weight_Diamond_B,Weight_OS,Invoice_Text,Color,Size)  values ('0','0',@Carat_R,@Labor_Cost_Price,@Labor_Selling_Price,@Default_Discount,@VAT_Percentage,@VAT_Amount,@Weight_995,@Unit_Price,@Warehouse,@Gold_Ounce,@Silver_Ounce,@Platinum_Ounce,@O_ID,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Entry_Date, @Inventory_Type,@Item_Type,@Stock_Type,@Stock_ID,@Barcode,@Description,@Price,@Qty,@Qty,@Total_Price,@Money_Selling_Price,@Item_Discount,@Final_Price,@Final_Price,@Cost_Price,@Cost_Extra, @C_ID,@CT_ID,@S_ID,'0',@Counter,@Employee" _
                    & ", @Weight_Gold,@Weight_Silver,@Weight_Platinum,@Weight_Diamond_A,@Weight_Diamond_B" _
                & ",@Weight_OS,@Invoice_Text, @Color, @Size  )"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Carat_R", To_Sql_Text(T_Carat.Text))
            cmd.Parameters.AddWithValue("@Labor_Cost_Price", To_Sql_Text(Calculated_Labor_Cost_Price))
            cmd.Parameters.AddWithValue("@Labor_Selling_Price", To_Sql_Text(Calculated_Labor_Selling_Price))
            cmd.Parameters.AddWithValue("@Default_Discount", To_Sql_Text(Default_Discount))
            cmd.Parameters.AddWithValue("@VAT_Percentage", To_Sql_Text(VAT_Percentage))
            cmd.Parameters.AddWithValue("@VAT_Amount", To_Sql_Text(VAT_Amount))
            cmd.Parameters.AddWithValue("@Weight_995", To_Sql_Text(Weight_995))
            cmd.Parameters.AddWithValue("@Unit_Price", To_Sql_Text(Unit_Selling_Price))
            cmd.Parameters.AddWithValue("@Warehouse", To_Sql_Text(Warehouse))
            cmd.Parameters.AddWithValue("@Gold_Ounce", To_Sql_Text(Frm_Main.Gold_Ounce))
            cmd.Parameters.AddWithValue("@Silver_Ounce", To_Sql_Text(Frm_Main.Silver_Ounce))
            cmd.Parameters.AddWithValue("@Platinum_Ounce", To_Sql_Text(Frm_Main.Platinum_Ounce))
            cmd.Parameters.AddWithValue("@O_ID", To_Sql_Text(O_ID))
            cmd.Parameters.AddWithValue("@Operation_Day", To_Sql_Text(Operation_Day))
            cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", To_Sql_Text(Operation_Day_Order_ID))
            cmd.Parameters.AddWithValue("@Shift_ID", To_Sql_Text(Shift_ID))
            cmd.Parameters.AddWithValue("@Entry_Date", To_Sql_Text(Entry_date))
            cmd.Parameters.AddWithValue("@Inventory_Type", To_Sql_Text(Inventory_Type))
            cmd.Parameters.AddWithValue("@Item_Type", To_Sql_Text(Item_Type))
            cmd.Parameters.AddWithValue("@Stock_Type", To_Sql_Text(Stock_Type))
            cmd.Parameters.AddWithValue("@Stock_ID", To_Sql_Text(Stock_Id))
            cmd.Parameters.AddWithValue("@Barcode", To_Sql_Text(Barcode))
            cmd.Parameters.AddWithValue("@Description", To_Sql_Text(Stock_Description))
            cmd.Parameters.AddWithValue("@Price", To_Sql_Text(Price))
            cmd.Parameters.AddWithValue("@Qty", To_Sql_Text(T_Qty.Text))
            cmd.Parameters.AddWithValue("@Total_Price", To_Sql_Text(Total_Price))
            cmd.Parameters.AddWithValue("@Money_Selling_Price", To_Sql_Text(Money_Selling_Price))
            cmd.Parameters.AddWithValue("@Item_Discount", To_Sql_Text(Item_Discount))
            cmd.Parameters.AddWithValue("@Final_Price", To_Sql_Text(Final_Price))
            cmd.Parameters.AddWithValue("@Cost_Price", To_Sql_Text(Cost_Price))
            cmd.Parameters.AddWithValue("@Cost_Extra", To_Sql_Text(Cost_Extra))
            cmd.Parameters.AddWithValue("@C_ID", To_Sql_Text(C_ID))
            cmd.Parameters.AddWithValue("@CT_ID", To_Sql_Text(CT_ID))
            cmd.Parameters.AddWithValue("@S_ID", To_Sql_Text(S_ID))
            cmd.Parameters.AddWithValue("@Counter", To_Sql_Text(Counter))
            ' In Order_Details the employee name is stored upper-cased, while the inventory audit
            ' inserts below store it as typed.
            cmd.Parameters.AddWithValue("@Employee", To_Sql_Text(Frm_Login.T_USER.Text.ToUpper))
            cmd.Parameters.AddWithValue("@Weight_Gold", To_Sql_Text(Weight_Gold_Invoice))
            cmd.Parameters.AddWithValue("@Weight_Silver", To_Sql_Text(Silver_Weight))
            cmd.Parameters.AddWithValue("@Weight_Platinum", To_Sql_Text(Platinum_Weight))
            cmd.Parameters.AddWithValue("@Weight_Diamond_A", To_Sql_Text(Weight_Diamond_A))
            cmd.Parameters.AddWithValue("@Weight_Diamond_B", To_Sql_Text(Weight_Diamond_b))
            cmd.Parameters.AddWithValue("@Weight_OS", To_Sql_Text(Weight_OS))
            cmd.Parameters.AddWithValue("@Invoice_Text", To_Sql_Text(Invoice_Text))
            cmd.Parameters.AddWithValue("@Color", To_Sql_Text(Inventory_Color))
            cmd.Parameters.AddWithValue("@Size", To_Sql_Text(Inventory_Size))
            ' The insert joins the same transaction as the stock changes, so a failure in any
            ' later step also removes this order line.
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            ' Piece items are decremented by the sold quantity. Bulk items instead get an absolute
            ' quantity and lose weight, and gems use Stones_Inventory; a line matching none of
            ' these branches changes no stock.
            If (RB_Jewelry_Inventory.Checked = True Or RB_Services.Checked = True) And Item_Type = "Piece" Then

                ' The subtraction happens on the server, so the new quantity comes from the stored
                ' value rather than from the form. CDbl on T_Qty.Text throws if the box is empty
                ' or not numeric, which rolls everything back.
                sql = "Update Inventory set Qty= QTY -@Qty  where ID=@Stock_ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Qty", CDbl(T_Qty.Text))
                cmd.Parameters.AddWithValue("@Stock_ID", To_Sql_Text(Stock_Id))
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                ' Read back inside the same transaction, so the query sees the quantity just
                ' decremented.
                sql = "Select Qty,Warehouse from inventory where id=@Stock_ID "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Stock_ID", To_Sql_Text(Stock_Id))
                Adp = New SqlClient.SqlDataAdapter(cmd)
                Dim P As New DataTable
                cmd.Transaction = transaction
                Adp.SelectCommand.ExecuteNonQuery()
                Adp.Fill(P)
                ' Bulk_Qty is reused here to hold the piece's remaining quantity; it goes both to
                ' the audit log and to the website sync. Warehouse is replaced with the stock
                ' row's warehouse.
                Bulk_Qty = P.Rows(0).ItemArray(0).ToString
                Warehouse = P.Rows(0).ItemArray(1).ToString

                ' Each stock movement gets an audit row tagged 'Sales Order' that holds both the
                ' sold quantity and the resulting stock quantity.
                sql = "Insert into inventory_Audit_log (warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client,Weight_Gold,Weight_Silver,Weight_Platinum,Stock_Qty) values (  @Warehouse,@Employee,@Barcode,@Description,@Qty,@Entry_Date,
             'Sales Order',@Client,@Weight_Gold,
                 @Weight_Silver,@Weight_Platinum,@Stock_Qty)"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", To_Sql_Text(Warehouse))
                cmd.Parameters.AddWithValue("@Employee", To_Sql_Text(Frm_Login.T_USER.Text))
                cmd.Parameters.AddWithValue("@Barcode", To_Sql_Text(Barcode))
                cmd.Parameters.AddWithValue("@Description", To_Sql_Text(Stock_Description))
                cmd.Parameters.AddWithValue("@Qty", To_Sql_Text(T_Qty.Text))
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
                ' Apostrophes in the client name are replaced with spaces before the name is
                ' stored.
                cmd.Parameters.AddWithValue("@Client", To_Sql_Text(Replace(T_Client_Name.Text, "'", " ")))
                cmd.Parameters.AddWithValue("@Weight_Gold", To_Sql_Text(Weight_Gold_Invoice))
                cmd.Parameters.AddWithValue("@Weight_Silver", To_Sql_Text(Silver_Weight))
                cmd.Parameters.AddWithValue("@Weight_Platinum", To_Sql_Text(Platinum_Weight))
                cmd.Parameters.AddWithValue("@Stock_Qty", To_Sql_Text(Bulk_Qty))
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' Website stock sync runs only when it is enabled and the URL, key and secret are
                ' all non-empty. It runs before Commit, so a later failure rolls back the database
                ' but not the quantity already sent to the website.
                If Frm_Main.Sync_Website_Qty = "1" Then

                    If Frm_Main.Website_Integration_URL <> "" And Frm_Main.Website_Integration_key <> "" And Frm_Main.Website_Integration_Secret <> "" Then

                        If Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then

                            ' A variant ID takes priority over a product ID, and both are read
                            ' from named columns of the selected grid row. The remaining quantity,
                            ' not the sold amount, is sent in either case.
                            If DG_Main.Item("Shopify_Variant_ID", DG_Main.SelectedRows(0).Index).Value.ToString <> "" Then
                                Dim K As Boolean = Cls_Other_Functions.UpdateVariantQuantity(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, DG_Main.Item("Shopify_Variant_ID", DG_Main.SelectedRows(0).Index).Value.ToString, Bulk_Qty)

                            ElseIf DG_Main.Item("Shopify_Product_ID", DG_Main.SelectedRows(0).Index).Value.ToString <> "" Then

                                ' A product-level update is made only when there is no variant ID.
                                ' The WooCommerce branch below does nothing.
                                Cls_Other_Functions.UpdateProductQuantity(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, DG_Main.Item("Shopify_Product_ID", DG_Main.SelectedRows(0).Index).Value.ToString, "", Bulk_Qty)
                            End If

                        ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then

                        End If

                    End If

                End If

            ElseIf (RB_Jewelry_Inventory.Checked = True Or RB_Services.Checked = True) And Item_Type = "Bulk" Then

                ' An empty quantity counts as one unit, and the box is changed so that the audit
                ' row records "1" as well.
                If T_Qty.Text = "" Then
                    T_Qty.Text = "1"
                End If

                ' A stock count of zero or less stays at "0" instead of going negative. Otherwise,
                ' for example, a stock of 5 with 2 sold gives 3. CInt rounds any fractional text.
                If CInt(Stock_Qty) <= 0 Then

                    Stock_Qty = "0"
                Else
                    Stock_Qty = CInt(Stock_Qty) - CInt(T_Qty.Text)
                End If

                ' Qty is set to the value computed on the client, not decremented on the server,
                ' while G_Weight_Gold is decremented on the server.
                sql = "Update Inventory set Qty= @Qty , G_Weight_Gold= G_Weight_Gold-@Weight  where ID=@Stock_ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Qty", To_Sql_Text(Stock_Qty))
                ' The sold weight is the sum of all three metals; for example gold 2.5, silver 0
                ' and platinum 0 take 2.5 off G_Weight_Gold.
                cmd.Parameters.AddWithValue("@Weight", CDbl(Gold_Weight) + CDbl(Silver_Weight) + CDbl(Platinum_Weight))
                cmd.Parameters.AddWithValue("@Stock_ID", To_Sql_Text(Stock_Id))
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' The remaining weight, quantity and warehouse are read back after the update for
                ' the audit row.
                sql = "Select G_Weight_Gold,Qty,Warehouse from inventory where id=@Stock_ID "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Stock_ID", To_Sql_Text(Stock_Id))
                Adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt_Stock As New DataTable
                cmd.Transaction = transaction
                Adp.SelectCommand.ExecuteNonQuery()
                Adp.Fill(dt_Stock)
                Bulk_Weight = dt_Stock.Rows(0).ItemArray(0).ToString()
                Bulk_Qty = dt_Stock.Rows(0).ItemArray(1).ToString()
                Warehouse = dt_Stock.Rows(0).ItemArray(2).ToString()

                ' In this audit row G_Weight_Gold receives the sold Gold_Weight, while Weight_Gold
                ' receives the remaining bulk weight read back above.
                sql = "Insert into inventory_Audit_log (G_Weight_Gold,warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client,Weight_Gold,Stock_Qty) values (  @G_Weight_Gold,@Warehouse,@Employee,@Barcode,@Description,@Qty,@Entry_Date,
             'Sales Order',@Client,@Weight_Gold,@Stock_Qty)"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@G_Weight_Gold", To_Sql_Text(Gold_Weight))
                cmd.Parameters.AddWithValue("@Warehouse", To_Sql_Text(Warehouse))
                cmd.Parameters.AddWithValue("@Employee", To_Sql_Text(Frm_Login.T_USER.Text))
                cmd.Parameters.AddWithValue("@Barcode", To_Sql_Text(Barcode))
                cmd.Parameters.AddWithValue("@Description", To_Sql_Text(Stock_Description))
                cmd.Parameters.AddWithValue("@Qty", To_Sql_Text(T_Qty.Text))
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
                cmd.Parameters.AddWithValue("@Client", To_Sql_Text(Replace(T_Client_Name.Text, "'", " ")))
                cmd.Parameters.AddWithValue("@Weight_Gold", To_Sql_Text(Bulk_Weight))
                cmd.Parameters.AddWithValue("@Stock_Qty", To_Sql_Text(Bulk_Qty))
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

            ElseIf RB_Gems_Inventory.Checked = True Then

                'check if ngems 
                If NoStones_Flag = "1" Then

                    ' For no-stones items, per-piece parcels lose both pieces and carats,
                    ' per-piece items lose pieces only, and every other item loses carats only.
                    If Sell_Stone_Per_Piece.Trim = "1" And Parcel = "1" Then
                        sql = "Update Stones_Inventory set Stones_Qty= Stones_Qty -@Qty , Carat= Carat -@Carat
                    where ID=@Stock_ID"
                    ElseIf Sell_Stone_Per_Piece.Trim = "1" Then
                        sql = "Update Stones_Inventory set Stones_Qty= Stones_Qty -@Qty  
                    where ID=@Stock_ID"
                    Else
                        sql = "Update Stones_Inventory set Carat= Carat -@Carat 
                    where ID=@Stock_ID"

                    End If

                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Stock_ID", To_Sql_Text(Stock_Id))
                    ' Parameters are added only for the placeholders that the chosen statement
                    ' contains. @Qty appears only in the per-piece forms, and @Carat appears in
                    ' every form except plain per-piece.
                    If Sell_Stone_Per_Piece.Trim = "1" Then
                        cmd.Parameters.AddWithValue("@Qty", CDbl(T_Qty.Text))
                    End If
                    If Sell_Stone_Per_Piece.Trim <> "1" Or Parcel = "1" Then
                        cmd.Parameters.AddWithValue("@Carat", CDbl(T_Carat.Text))
                    End If
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    ' The balances are read back after the decrement, inside the transaction, and
                    ' go into the gems audit row.
                    sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where id =@Stock_ID "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Stock_ID", To_Sql_Text(Stock_Id))
                    Adp = New SqlClient.SqlDataAdapter(cmd)
                    Dim M7 As New DataTable
                    cmd.Transaction = transaction
                    Adp.SelectCommand.ExecuteNonQuery()
                    Adp.Fill(M7)
                    ' Stones_Balance holds the carat balance and CT_Balance holds the stone count;
                    ' they are written to the CT_Balance and Stones_Balance columns respectively.
                    ' A missing stock row makes Rows(0) throw and rolls back.
                    Dim Stones_Balance As String = M7.Rows(0).Item("Carat")
                    Dim CT_Balance As String = M7.Rows(0).Item("Stones_Qty")

                    sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
                    cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                    cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Sales Order"
                    ' Amounts leaving stock are logged as negatives; for example T_Carat 1.25 is
                    ' logged as "-1.25".
                    cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = CStr(CDbl(T_Carat.Text) * -1)
                    If Sell_Stone_Per_Piece.Trim = "1" Then
                        cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = CStr(CDbl(T_Qty.Text) * -1)

                    Else
                        ' Items not sold per piece have no piece count to log, so a text marker is
                        ' stored instead.
                        cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = "Not Counted"
                    End If
                    cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Stones_Balance
                    cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = CT_Balance
                    ' The gems audit row stores the client name as its description, not the stock
                    ' description.
                    cmd.Parameters.Add("@Description", SqlDbType.VarChar).Value = T_Client_Name.Text
                    cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = M7.Rows(0).Item("Warehouse")

                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                Else 'Normal stones

                    ' Normal stones always lose pieces; carats are also taken off except for
                    ' per-piece items that are not parcels.
                    If Sell_Stone_Per_Piece.Trim = "1" And Parcel = "1" Then
                        sql = "Update Stones_Inventory set  
                    Carat= Carat -@Carat,Stones_Qty=Stones_Qty-@Qty 
                    where ID=@Stock_ID"
                    ElseIf Sell_Stone_Per_Piece.Trim = "1" Then
                        sql = "Update Stones_Inventory set  
                    Stones_Qty=Stones_Qty-@Qty 
                    where ID=@Stock_ID"
                    Else
                        sql = "Update Stones_Inventory set Carat= Carat -@Carat, 
                    Stones_Qty=Stones_Qty-@Qty  where ID=@Stock_ID"
                    End If

                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Stock_ID", To_Sql_Text(Stock_Id))
                    ' @Qty is always bound here because every normal-stone statement uses it.
                    cmd.Parameters.AddWithValue("@Qty", CDbl(T_Qty.Text))
                    If Sell_Stone_Per_Piece.Trim <> "1" Or Parcel = "1" Then
                        cmd.Parameters.AddWithValue("@Carat", CDbl(T_Carat.Text))
                    End If
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                    ' Same read-back as the no-stones path, taken after this path's own decrement.
                    sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where id =@Stock_ID "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Stock_ID", To_Sql_Text(Stock_Id))
                    Adp = New SqlClient.SqlDataAdapter(cmd)
                    Dim M7 As New DataTable
                    cmd.Transaction = transaction
                    Adp.SelectCommand.ExecuteNonQuery()
                    Adp.Fill(M7)
                    Dim Stones_Balance As String = M7.Rows(0).Item("Carat")
                    Dim CT_Balance As String = M7.Rows(0).Item("Stones_Qty")

                    sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
                    cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                    cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Sales Order"
                    cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = CStr(CDbl(T_Carat.Text) * -1)
                    ' Unlike the no-stones path, normal stones always log the negative piece
                    ' count, whatever Sell_Stone_Per_Piece is.
                    cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = CStr(CDbl(T_Qty.Text) * -1)
                    cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Stones_Balance
                    cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = CT_Balance
                    cmd.Parameters.Add("@Description", SqlDbType.VarChar).Value = T_Client_Name.Text
                    cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = M7.Rows(0).Item("Warehouse")

                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                End If
            End If

            ' Reached only when every step succeeded; Finally then closes the connection.
            transaction.Commit()


        Catch ex As Exception

            ' The check covers failures from Open or BeginTransaction, where no transaction exists
            ' yet.
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If

            If con.State = ConnectionState.Open Then con.Close()
            ' Callers read this flag to learn that the line and its stock changes were rolled
            ' back.
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Exit Sub
        Finally

            ' Runs on success and also after Exit Sub in the handler, so the connection is always
            ' closed on leaving the method.
            If con.State = ConnectionState.Open Then con.Close()

        End Try

    End Sub

    ''' <summary>
    ''' CStr(Nothing) yields Nothing, and appending "" turns it into an empty string, so parameters
    ''' get text rather than a null reference. Numbers become text in the current culture's format.
    ''' </summary>
    Private Function To_Sql_Text(ByVal Value As Object) As String
        Return CStr(Value) & ""
    End Function

End Class
