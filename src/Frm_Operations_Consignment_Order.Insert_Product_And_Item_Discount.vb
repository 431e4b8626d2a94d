' Records the selected product as a pending consignment-order line, reduces the matching stock,
' and keeps the item-discount and new-price boxes in step. Insert_Into_Product_Details runs inside
' one SQL transaction on the shared connection. It fills blank form-level fields with defaults,
' resolves VAT from a country or category table, and inserts into Consignment_Details. It then
' reduces jewelry piece, bulk or gem stock, writes an audit row, and can push the remaining
' quantity to a Shopify variant. Print_Barcode stages one Z_Barcode row per counter from
' Stones_Inventory and starts the print monitor. The four key handlers share Check_Stop_Discount
' and Check_Trigger so that editing either box recalculates the other without the two TextChanged
' handlers feeding back into each other.
Imports System.Data.SqlClient
Imports AForge.Video.DirectShow
Imports DevExpress.Data.Helpers
Imports DevExpress.XtraExport.Helpers
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports RestSharp
Imports System.Math
Partial Public Class Frm_Operations_Consignment_Order
    Inherits Form

    ''' <summary>
    ''' Writes one consignment line and its stock movement as a single unit. Every command is
    ''' enlisted in the same transaction, so any exception rolls back the inserted detail row, the
    ''' inventory update and the audit row together. Transaction_Failed ends as "0" on success and
    ''' "1" on failure. It reads the selected DG_Main row, so a row must be selected when the item
    ''' is not a service item.
    ''' </summary>
    Public Sub Insert_Into_Product_Details()
        Try
            ' The connection is shared across the form, so it is closed first; opening an already
            ' open SqlConnection would throw. Transaction is cleared before Open so that the Catch
            ' block never rolls back a transaction left over from an earlier call if Open itself
            ' fails.
            If con.State = ConnectionState.Open Then con.Close()
            transaction = Nothing
            con.Open()
            transaction = con.BeginTransaction
            Transaction_Failed = "0"
            ' Blank weight strings become "0" so that later numeric conversions and the inserted
            ' columns never receive an empty value.
            If Weight_Diamond_A = "" Then Weight_Diamond_A = "0"
            If Weight_Diamond_b = "" Then Weight_Diamond_b = "0"
            If Weight_OS = "" Then Weight_OS = "0"
            Weight_Gold_Invoice = "0"
            If Service_Item_Flag <> "1" Then
                ' Columns 11 and 12 of the selected row are read as a metal name and its weight.
                ' The weight is added only when the metal is neither Silver nor Platinum and the
                ' weight cell is not blank.
                If DG_Main.Item(11, DG_Main.SelectedRows(0).Index).Value.ToString <> "Silver" And DG_Main.Item(11, DG_Main.SelectedRows(0).Index).Value.ToString <> "Platinum" And DG_Main.Item(12, DG_Main.SelectedRows(0).Index).Value.ToString <> "" Then Weight_Gold_Invoice += CDbl(DG_Main.Item(12, DG_Main.SelectedRows(0).Index).Value.ToString)
                Try
                    ' Columns 33 and 34 form a second metal/weight pair with the same rule. If
                    ' reading or converting them throws, the whole total is reset to "0", which
                    ' sends it to the Gold_Weight fallback below.
                    If DG_Main.Item(33, DG_Main.SelectedRows(0).Index).Value.ToString <> "Silver" And DG_Main.Item(33, DG_Main.SelectedRows(0).Index).Value.ToString <> "Platinum" And DG_Main.Item(34, DG_Main.SelectedRows(0).Index).Value.ToString <> "" Then Weight_Gold_Invoice += CDbl(DG_Main.Item(34, DG_Main.SelectedRows(0).Index).Value.ToString)
                Catch
                    Weight_Gold_Invoice = "0"
                End Try

            Else
                Weight_Gold_Invoice = "0"
            End If
            ' Bulk items, and any item whose grid total came out as zero, use Gold_Weight instead.
            ' For example, a row whose metals are both Silver leaves the total at "0", so
            ' Gold_Weight is what gets stored.
            If Weight_Gold_Invoice = "0" Or Item_Type = "Bulk" Then Weight_Gold_Invoice = Gold_Weight
            If Silver_Weight = "" Then Silver_Weight = "0"
            If Platinum_Weight = "" Then Platinum_Weight = "0"
            If Item_Type = "" Then Item_Type = "STONE"
            If Stock_Type = "" Then
                ' With no stock type given, any non-zero gold weight marks the line "18K";
                ' otherwise it is treated as "STONE".
                If Gold_Weight <> "0" Then Stock_Type = "18K" Else Stock_Type = "STONE"
            End If
            If Cost_Extra = "" Then Cost_Extra = "0"
            If CT_ID = "" Then CT_ID = "0"
            If Unit_Selling_Price = "" Then Unit_Selling_Price = "0"
            ' With no separate money selling price, the line's Total_Price is used.
            If Money_Selling_Price = "" Then Money_Selling_Price = Total_Price
            ' VAT comes from one of two sources. In country mode the rate is looked up by Country,
            ' and a missing row or any error gives 0%. Otherwise the category's VAT and
            ' Tax_On_Net_Profit are looked up by CT_ID.
            If Frm_Main.VAT_Type = "Country" Then
                Try
                    sql = "Select VAT from Setup_Country_Map SC Where Country=@Country "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Country", If(Country, ""))
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    ' SqlClient refuses to run a command on a connection with a pending local
                    ' transaction unless the command is enlisted in it, so every command here is
                    ' given the transaction before it executes.
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    If (dt.Rows.Count = 0) Then
                        VAT_Percentage = "0"
                    Else
                        VAT_Percentage = dt.Rows(0)("VAT")
                    End If
                Catch
                    VAT_Percentage = "0"
                End Try
            Else
                ' Service items skip the category lookup. VAT_Percentage then keeps whatever value
                ' it already had, and a blank value becomes "0" a few lines below.
                If Service_Item_Flag <> "1" Then
                    sql = "Select VAT,Tax_On_Net_Profit from Setup_Category SC Where ID=@CT_ID "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    ' This branch has no local Catch. A missing category row raises an error here,
                    ' which goes to the outer handler and rolls the whole operation back.
                    VAT_Percentage = dt.Rows(0)("VAT")
                    Tax_On_Net_Profit = dt.Rows(0)("Tax_On_Net_Profit")
                End If
            End If
            If Default_Discount = "" Then Default_Discount = "0"
            If VAT_Percentage = "" Then VAT_Percentage = "0"

            ' When the setting is "1", VAT is added on top of the price: 5% of a Final_Price of
            ' 1000 gives 50. With Tax_On_Net_Profit set to 1 it applies only to the margin: 5% of
            ' (1000 - 600) gives 20.
            If Frm_Main.Sales_VAT_Calculations = "1" Then
                VAT_Amount = VAT_Percentage * 0.01 * Final_Price
                If Tax_On_Net_Profit = 1 Then
                    VAT_Amount = (VAT_Percentage * 0.01) * (Final_Price - Cost_Price)
                End If
            Else
                ' Otherwise VAT is taken as already included in Final_Price and extracted from it:
                ' at 5% on 1050, 1050 - 1050/1.05 gives 50.
                VAT_Amount = Final_Price - Final_Price / (1 + (VAT_Percentage * 0.01))
            End If



            ' The line starts as 'Pending' with delete_flag '0'. The same @Qty fills both Qty and
            ' Qty_R, and the current gold, silver and platinum ounce rates are stored alongside
            ' it.
            sql = " Insert into Consignment_Details (Status,Default_Discount,VAT_Percentage,VAT_Amount,Weight_995,Unit_Price,Warehouse,Gold_Ounce,Silver_Ounce,Platinum_Ounce,O_ID,Operation_day,Operation_Day_Order_id,Shift_ID,Entry_Date, Inventory_Type,Item_Type,Stock_Type,Stock_ID,Barcode,Description,Price,Qty,Qty_R,Total_Price,Money_Selling_Price,Item_Discount,Final_Price,Cost_price,Cost_Extra, C_ID,CT_ID,S_ID,delete_flag,Counter,Employee, Weight_Gold,Weight_Silver,Weight_Platinum,Weight_Diamond_A,Weight_Diamond_B,Weight_OS,Invoice_Text,Color,Size)  values ('Pending',@Default_Discount,@VAT_Percentage,@VAT_Amount,@Weight_995,@Unit_Price,@Warehouse,@Gold_Ounce,@Silver_Ounce,@Platinum_Ounce,@O_ID,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Entry_Date, @Inventory_Type,@Item_Type,@Stock_Type,@Stock_ID,@Barcode,@Description,@Price,@Qty,@Qty,@Total_Price,@Money_Selling_Price,@Item_Discount,@Final_Price,@Cost_Price,@Cost_Extra, @C_ID,@CT_ID,@S_ID,'0',@Counter,@Employee, @Weight_Gold,@Weight_Silver,@Weight_Platinum,@Weight_Diamond_A,@Weight_Diamond_B,@Weight_OS,@Invoice_Text, @Color, @Size  )"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Default_Discount", If(Default_Discount, ""))
            cmd.Parameters.AddWithValue("@VAT_Percentage", If(VAT_Percentage, ""))
            cmd.Parameters.AddWithValue("@VAT_Amount", If(VAT_Amount, ""))
            cmd.Parameters.AddWithValue("@Weight_995", If(Weight_995, ""))
            cmd.Parameters.AddWithValue("@Unit_Price", If(Unit_Selling_Price, ""))
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Gold_Ounce", Frm_Main.Gold_Ounce & "")
            cmd.Parameters.AddWithValue("@Silver_Ounce", Frm_Main.Silver_Ounce & "")
            cmd.Parameters.AddWithValue("@Platinum_Ounce", Frm_Main.Platinum_Ounce & "")
            cmd.Parameters.AddWithValue("@O_ID", If(O_ID, ""))
            cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
            cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Operation_Day_Order_ID, ""))
            cmd.Parameters.AddWithValue("@Shift_ID", If(Shift_ID, ""))
            cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_date, ""))
            cmd.Parameters.AddWithValue("@Inventory_Type", If(Inventory_Type, ""))
            cmd.Parameters.AddWithValue("@Item_Type", If(Item_Type, ""))
            cmd.Parameters.AddWithValue("@Stock_Type", If(Stock_Type, ""))
            cmd.Parameters.AddWithValue("@Stock_ID", If(Stock_Id, ""))
            cmd.Parameters.AddWithValue("@Barcode", If(Barcode, ""))
            cmd.Parameters.AddWithValue("@Description", If(Stock_Description, ""))
            cmd.Parameters.AddWithValue("@Price", If(Price, ""))
            cmd.Parameters.AddWithValue("@Qty", T_Qty.Text)
            cmd.Parameters.AddWithValue("@Total_Price", If(Total_Price, ""))
            cmd.Parameters.AddWithValue("@Money_Selling_Price", If(Money_Selling_Price, ""))
            cmd.Parameters.AddWithValue("@Item_Discount", If(Item_Discount, ""))
            cmd.Parameters.AddWithValue("@Final_Price", If(Final_Price, ""))
            cmd.Parameters.AddWithValue("@Cost_Price", If(Cost_Price, ""))
            cmd.Parameters.AddWithValue("@Cost_Extra", If(Cost_Extra, ""))
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
            cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
            cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
            ' The employee name is stored in upper case here. The inventory audit rows below store
            ' it exactly as typed.
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Weight_Gold", If(Weight_Gold_Invoice, ""))
            cmd.Parameters.AddWithValue("@Weight_Silver", If(Silver_Weight, ""))
            cmd.Parameters.AddWithValue("@Weight_Platinum", If(Platinum_Weight, ""))
            cmd.Parameters.AddWithValue("@Weight_Diamond_A", If(Weight_Diamond_A, ""))
            cmd.Parameters.AddWithValue("@Weight_Diamond_B", If(Weight_Diamond_b, ""))
            cmd.Parameters.AddWithValue("@Weight_OS", If(Weight_OS, ""))
            cmd.Parameters.AddWithValue("@Invoice_Text", If(Invoice_Text, ""))
            cmd.Parameters.AddWithValue("@Color", If(Inventory_Color, ""))
            cmd.Parameters.AddWithValue("@Size", If(Inventory_Size, ""))
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            ' Jewelry or service pieces are reduced by the typed quantity in the database itself.
            ' The remaining quantity is then read back, so the audit row and the website both see
            ' the stock after this deduction.
            If (RB_Jewelry_Inventory.Checked Or RB_Services.Checked) And Item_Type = "Piece" Then
                sql = ("Update Inventory set Qty= QTY - @Qty  where ID=@Stock_Id")
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Qty", CDbl(T_Qty.Text))
                cmd.Parameters.AddWithValue("@Stock_Id", If(Stock_Id, ""))
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                sql = "Select Qty from inventory where id=@Stock_Id "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Stock_Id", If(Stock_Id, ""))
                adp = New SqlDataAdapter(cmd)
                Dim DT47 As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT47)
                Bulk_Qty = DT47.Rows(0).ItemArray(0).ToString

                sql = "Insert into inventory_Audit_log (warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client,Weight_Gold,Weight_Silver,Weight_Platinum,Stock_Qty) values (  @Warehouse,@Employee,@Barcode,@Description,@Qty,@Entry_Date, 
             'Consignment Order',@Client,@Weight_Gold, 
                 @Weight_Silver,@Weight_Platinum,@Stock_Qty)"


                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Barcode", If(Barcode, ""))
                cmd.Parameters.AddWithValue("@Description", If(Stock_Description, ""))
                cmd.Parameters.AddWithValue("@Qty", T_Qty.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                ' Apostrophes in the client name are replaced with spaces before logging.
                cmd.Parameters.AddWithValue("@Client", Replace(T_Client_Name.Text, "'", " "))
                cmd.Parameters.AddWithValue("@Weight_Gold", If(Weight_Gold_Invoice, ""))
                cmd.Parameters.AddWithValue("@Weight_Silver", If(Silver_Weight, ""))
                cmd.Parameters.AddWithValue("@Weight_Platinum", If(Platinum_Weight, ""))
                cmd.Parameters.AddWithValue("@Stock_Qty", If(Bulk_Qty, ""))
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                ' If website sync is on but any URL, key or secret is blank, the stock work is
                ' committed and the method returns early; the Finally block still closes the
                ' connection.
                If Frm_Main.Sync_Website_Qty = "1" Then
                    If Frm_Main.Website_Integration_URL = "" Or Frm_Main.Website_Integration_key = "" Or Frm_Main.Website_Integration_Secret = "" Then
                        transaction.Commit()
                        Exit Sub
                    End If

                    If Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
                        ' A blank Shopify variant ID in the selected row means the item has no
                        ' website counterpart, so nothing is sent.
                        If DG_Main.Item("Shopify_Variant_ID", DG_Main.SelectedRows(0).Index).Value.ToString = "" Then
                        Else
                            ' The quantity sent is the stock left after the deduction above.
                            Dim log1 As Boolean = Cls_Other_Functions.UpdateVariantQuantity(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, DG_Main.Item("Shopify_Variant_ID", DG_Main.SelectedRows(0).Index).Value.ToString, If(Bulk_Qty, ""))
                        End If
                    ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then
                    End If
                End If


            ElseIf (RB_Jewelry_Inventory.Checked Or RB_Services.Checked) And Item_Type = "Bulk" Then
                ' In this branch a blank quantity counts as 1 for the stock arithmetic. The detail
                ' row inserted above has already taken the earlier text.
                If T_Qty.Text = "" Then T_Qty.Text = "1"
                ' The new bulk quantity is worked out in memory from Stock_Qty rather than
                ' subtracted in SQL. For example, 10 in stock with 3 typed gives 7. A stock of
                ' zero or less is written as 0 with no subtraction.
                If CInt(Stock_Qty) > 0 Then
                    Stock_Qty = CInt(Stock_Qty) - CInt(T_Qty.Text)
                Else
                    Stock_Qty = "0"
                End If
                '' Updating Inventory TABLE
                sql = ("Update Inventory set Qty= @Stock_Qty , G_Weight_Gold= G_Weight_Gold- @Weight  where ID=@Stock_Id")
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Stock_Qty", If(Stock_Qty, ""))
                ' The bulk item's G_Weight_Gold is reduced by the combined gold, silver and
                ' platinum weight of this line.
                cmd.Parameters.AddWithValue("@Weight", CDbl(Gold_Weight) + CDbl(Silver_Weight) + CDbl(Platinum_Weight))
                cmd.Parameters.AddWithValue("@Stock_Id", If(Stock_Id, ""))
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                sql = "Select G_Weight_Gold,Qty from inventory where id=@Stock_Id "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Stock_Id", If(Stock_Id, ""))
                adp = New SqlDataAdapter(cmd)
                Dim DT4 As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT4)
                ' The remaining weight and quantity are read back inside the transaction so the
                ' audit row records the balances after the update.
                Bulk_Weight = DT4.Rows(0).ItemArray(0).ToString
                Bulk_Qty = DT4.Rows(0).ItemArray(1).ToString

                'Insert to inventory_audit_log
                sql = "Insert into inventory_Audit_log (G_Weight_Gold,warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client,Weight_Gold,Stock_Qty) values (  @G_Weight_Gold,@Warehouse,@Employee,@Barcode,@Description,@Qty,@Entry_Date, 
             'Consignment Order',@Client,@Weight_Gold,@Stock_Qty)"


                cmd = New SqlCommand(sql, con)
                ' In this audit row, G_Weight_Gold holds the weight taken by this line, while
                ' Weight_Gold (below) holds the remaining bulk weight.
                cmd.Parameters.AddWithValue("@G_Weight_Gold", If(Gold_Weight, ""))
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Barcode", If(Barcode, ""))
                cmd.Parameters.AddWithValue("@Description", If(Stock_Description, ""))
                cmd.Parameters.AddWithValue("@Qty", T_Qty.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Client", Replace(T_Client_Name.Text, "'", " "))
                cmd.Parameters.AddWithValue("@Weight_Gold", If(Bulk_Weight, ""))
                cmd.Parameters.AddWithValue("@Stock_Qty", If(Bulk_Qty, ""))
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            ElseIf RB_Gems_Inventory.Checked Then
                ' When NoStones_Flag is "1" only carats are deducted and the audit row logs the
                ' stones as "Not Counted". Otherwise both carats and stone count are reduced.
                If NoStones_Flag = "1" Then
                    sql = ("Update Stones_Inventory set Carat= Carat - @Carat  where ID=@Stock_Id")
                    cmd = New SqlCommand(sql, con)
                    ' T_Carat must hold a number; a failed conversion here rolls the whole line
                    ' back.
                    cmd.Parameters.AddWithValue("@Carat", CDbl(T_Carat.Text))
                    cmd.Parameters.AddWithValue("@Stock_Id", If(Stock_Id, ""))
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                    sql = "Select Carat,Stones_Qty from Stones_Inventory where id =@Stock_Id "

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Stock_Id", If(Stock_Id, ""))
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    Dim Carat As String = dt.Rows(0)("Carat")
                    Dim Stones_Qty As String = dt.Rows(0)("Stones_Qty")

                    sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                    ' The client name is what goes into the gem audit Description column.
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Client_Name.Text
                    cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Consignment Order"
                    cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = T_Carat.Text
                    cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = "Not Counted"
                    cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Carat
                    cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Qty
                    cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                Else
                    sql = ("Update Stones_Inventory set Carat= Carat - @Carat, Stones_Qty=Stones_Qty- @Qty  where ID=@Stock_Id")
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Carat", CDbl(T_Carat.Text))
                    cmd.Parameters.AddWithValue("@Qty", CDbl(T_Qty.Text))
                    cmd.Parameters.AddWithValue("@Stock_Id", If(Stock_Id, ""))
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                    sql = "Select Carat,Stones_Qty from Stones_Inventory where id =@Stock_Id "

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Stock_Id", If(Stock_Id, ""))
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    Dim Carat As String = dt.Rows(0)("Carat")
                    Dim Stones_Qty As String = dt.Rows(0)("Stones_Qty")

                    sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Client_Name.Text
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                    cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Consignment Order"
                    cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = T_Carat.Text
                    cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = T_Qty.Text
                    cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Carat
                    cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Qty
                    cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
            End If

            ' The transaction is committed only after the detail insert, the stock change and the
            ' audit row have all succeeded.
            transaction.Commit()
        Catch ex As Exception
            ' The work done so far is rolled back, and the connection is closed before the message
            ' box so it is not held open while the user reads it.
            If transaction IsNot Nothing Then transaction.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            ' B_Credit_Order is shown again after a failure.
            B_Credit_Order.Visible = True
        Finally
            If con.State = ConnectionState.Open Then con.Close()

        End Try
    End Sub
    ''' <summary>
    ''' Stages a single label row for the current stone and hands printing to PrintJobStatusMonitor.
    ''' These statements run outside any transaction, and a Stones_Inventory row must exist for
    ''' Stock_Id, since the first result row is read without a count check.
    ''' </summary>
    Public Sub Print_Barcode()
        sql = " Select Carat,Stones_Qty,Selling_Price_Carat_After_Discount from Stones_Inventory where id=@Stock_Id "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Stock_Id", If(Stock_Id, ""))
        adp = New SqlDataAdapter(cmd)
        Dim DT2 As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT2)
        Finally
            con.Close()
        End Try
        ' The cells are read by index in the order of the SELECT: 0 is Carat, 1 is Stones_Qty, and
        ' 2 is the discounted carat price, which is prefixed with the main currency label.
        DG_Temp.DataSource = DT2
        Dim Price As String = Frm_Main.Main_Currency_Label & DG_Temp(2, 0).Value.ToString
        Dim Weight_Diamond As String = DG_Temp(0, 0).Value.ToString
        Dim Des As String = DG_Temp(1, 0).Value.ToString

        Try
            ' Clearing this counter's rows first leaves exactly one staged Z_Barcode row per
            ' counter. A failure in the delete is ignored and the insert still runs.
            sql = " delete Z_Barcode Where Counter=@Counter "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch
            con.Close()
        End Try
        sql = ("insert into Z_Barcode (Counter,Barcode,Price,Weight_Diamond,Description) values (@Counter,@Barcode,@Price,@Weight_Diamond,@Description)")
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        cmd.Parameters.AddWithValue("@Barcode", If(Barcode, ""))
        cmd.Parameters.AddWithValue("@Price", Price)
        cmd.Parameters.AddWithValue("@Weight_Diamond", Weight_Diamond & "(ct)")
        cmd.Parameters.AddWithValue("@Description", Des)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Receiver tells the monitor which label source to print. Show followed straight away by
        ' Hide runs its startup without leaving the window on screen.
        PrintJobStatusMonitor.Receiver = "Stone"
        PrintJobStatusMonitor.Show()
        PrintJobStatusMonitor.Hide()
    End Sub

    ''' <summary>
    ''' Allows digits, backspace and the decimal point, and only while the resulting discount stays
    ''' at or below 100.
    ''' </summary>
    Private Sub T_Item_Discount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Item_Discount.KeyPress
        ' Backspace leaves before the check, so it is always let through and the flags are left
        ' unchanged.
        If e.KeyChar = ChrW(Keys.Back) Then
            Exit Sub
        Else
            If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then

                Dim Discount_Value As Double
                ' The candidate value is the current text with the new key appended, and the "0"
                ' prefix lets an empty box parse. For example, "9" then "5" gives "095", which is
                ' 95 and allowed; "10" then "5" gives 105, which is rejected.
                If Double.TryParse("0" & Me.T_Item_Discount.Text & e.KeyChar.ToString, Discount_Value) AndAlso Discount_Value <= 100 Then
                    e.Handled = False
                    ' Typing in the discount box clears both flags. The discount box then drives
                    ' the new price, and the price box's TextChanged will not write a discount
                    ' back.
                    Check_Stop_Discount = "0"
                    Check_Trigger = "0"

                Else
                    e.Handled = True
                End If


            Else
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Recomputes the new price from the discount percentage: a Total_Price of 200 with 15 gives
    ''' 200 - 200 × 0.01 × 15 = 170.
    ''' </summary>
    Private Sub T_Item_Discount_TextChanged(sender As Object, e As System.EventArgs) Handles T_Item_Discount.TextChanged
        Try

            ' Check_Stop_Discount is "1" while the user is typing a price. The price handler then
            ' writes the discount, and this skip stops that write from overwriting the price being
            ' typed.
            If Check_Stop_Discount <> "1" Then
                Check_Stop_Discount = "0"

                T_New_Price.Text = Total_Price - (Total_Price * 0.01 * T_Item_Discount.Text)
            End If
        Catch
            ' A blank or non-numeric discount cannot be converted, so the new price falls back to
            ' the displayed total.
            T_New_Price.Text = T_Total.Text

        End Try
    End Sub
    ''' <summary>
    ''' Digits, backspace and the decimal point are accepted, and accepting them marks the price box
    ''' as the driving field. A minus sign still sets the flags but is then rejected.
    ''' </summary>
    Private Sub T_New_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_New_Price.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 45 Or Asc(e.KeyChar) = 46 Then
            Check_Stop_Discount = "1"

            'SET Trigger
            If Asc(e.KeyChar) = 46 Then
                ' The decimal point clears the trigger, so a partial value such as "170." does not
                ' recalculate the discount until the next digit is typed.
                Check_Trigger = "0"

            Else
                Check_Trigger = "1"

            End If
            e.Handled = False
            If Asc(e.KeyChar) = 45 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True

        End If
    End Sub
    ''' <summary>
    ''' Derives the discount percentage back from a typed price, but only when the trigger is set. A
    ''' price of 170 against a Total_Price of 200 gives (200 - 170) / 2 = 15.
    ''' </summary>
    Public Sub T_New_Price_TextChanged(sender As Object, e As System.EventArgs) Handles T_New_Price.TextChanged
        Try
            If Check_Trigger = "1" Then T_Item_Discount.Text = Math.Round(((Total_Price - T_New_Price.Text) / (0.01 * Total_Price)), 2)
        Catch
            ' A blank or non-numeric price makes the discount "0".
            T_Item_Discount.Text = "0"
        End Try
        ' The appraised price mirrors the new price on every change, whichever box started the
        ' change.
        T_Appraised_Price.Text = T_New_Price.Text
    End Sub


End Class
