' Saves the selected quotation line into Quotation_Details and writes a matching audit row inside
' one transaction on the shared connection. It also prints a stone barcode label through the
' Z_Barcode table and keeps the item-discount and new-price boxes in step. The insert reads many
' form fields that must be filled before it is called, such as Stock_Id, Total_Price, Final_Price,
' Cost_Price and Item_Type. After the insert, callers can test Transaction_Failed. The two price
' boxes coordinate through the shared flags Check_Stop_Discount and Check_Trigger, so that each
' box's TextChanged does not feed the other back in a loop.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Quotation_Order
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Any exception at any step rolls back both the detail row and the audit row. It then sets
    ''' Transaction_Failed to "1" and shows a message. The shared connection ends closed on every
    ''' path.
    ''' </summary>
    Public Sub Insert_Into_Product_Details()
        Try
            ' Closing first keeps Open from throwing when the shared connection was left open, so
            ' each call starts a fresh transaction.
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            transaction = con.BeginTransaction
            ' Reset so that a failure from an earlier call is not reported for this one.
            Transaction_Failed = "0"


            ' Empty weights become "0" so that the parameters carry a number and not an empty
            ' string.
            If Weight_Diamond_A = "" Then Weight_Diamond_A = "0"
            If Weight_Diamond_b = "" Then Weight_Diamond_b = "0"
            If Weight_OS = "" Then Weight_OS = "0"
            ' The invoice gold weight is rebuilt on each call, starting from "0" and summing
            ' weights from the selected grid row.
            Weight_Gold_Invoice = "0"

            If Calculated_Labor_Cost_Price = "" Then Calculated_Labor_Cost_Price = "0"
            If Calculated_Labor_Selling_Price = "" Then Calculated_Labor_Selling_Price = "0"

            ' Column 11 is compared against Silver and Platinum, and column 12 holds the weight
            ' that is added. For example, column 11 "Gold" with column 12 "3.5", and column 33
            ' "Gold" with column 34 "1.2", gives 4.7. Silver or Platinum rows, and empty weights,
            ' add nothing.
            If Service_Item_Flag <> "1" Then
                If DG_Main.Item(11, DG_Main.SelectedRows(0).Index).Value.ToString <> "Silver" And DG_Main.Item(11, DG_Main.SelectedRows(0).Index).Value.ToString <> "Platinum" And DG_Main.Item(12, DG_Main.SelectedRows(0).Index).Value.ToString <> "" Then
                    Weight_Gold_Invoice = Weight_Gold_Invoice + CDbl(DG_Main.Item(12, DG_Main.SelectedRows(0).Index).Value.ToString)
                End If
                Try
                    If DG_Main.Item(33, DG_Main.SelectedRows(0).Index).Value.ToString <> "Silver" And DG_Main.Item(33, DG_Main.SelectedRows(0).Index).Value.ToString <> "Platinum" And DG_Main.Item(34, DG_Main.SelectedRows(0).Index).Value.ToString <> "" Then
                        Weight_Gold_Invoice = Weight_Gold_Invoice + CDbl(DG_Main.Item(34, DG_Main.SelectedRows(0).Index).Value.ToString)
                    End If
                Catch ex As Exception
                    Weight_Gold_Invoice = "0"
                End Try

            Else
                Weight_Gold_Invoice = "0"
            End If

            ' A zero sum falls back to Gold_Weight. Bulk items always use Gold_Weight and ignore
            ' the grid sum.
            If Weight_Gold_Invoice = "0" Or Item_Type = "Bulk" Then Weight_Gold_Invoice = Gold_Weight

            If Silver_Weight = "" Then Silver_Weight = "0"
            If Platinum_Weight = "" Then Platinum_Weight = "0"

            If Item_Type = "" Then Item_Type = "STONE"
            If Stock_Type = "" Then
                ' An empty Gold_Weight also differs from "0", so it too yields "18K".
                If Gold_Weight <> "0" Then
                    Stock_Type = "18K"
                Else
                    Stock_Type = "STONE"
                End If

            End If
            If Cost_Extra = "" Then Cost_Extra = "0"
            If CT_ID = "" Then CT_ID = "0"
            If Unit_Selling_Price = "" Then Unit_Selling_Price = "0"
            ' If no money selling price was set, it takes the total price.
            If Money_Selling_Price = "" Then Money_Selling_Price = Total_Price

            ' The VAT rate comes either from the country table, keyed by the client's Country, or
            ' from the category table. The country path never sets Tax_On_Net_Profit, so that
            ' field keeps whatever value it already held.
            If Frm_Main.VAT_Type = "Country" Then
                Try

                    sql = "Select VAT from Setup_Country_Map SC Where Country=@Country "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Country", If(Country, ""))
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    ' An unknown country means a rate of zero, not an error.
                    If dt.Rows.Count = 0 Then
                        VAT_Percentage = "0"

                    Else
                        VAT_Percentage = dt.Rows(0)("VAT")
                    End If

                Catch ex As Exception

                    VAT_Percentage = "0"
                End Try
            Else
                ' Item Section
                If Service_Item_Flag <> "1" Then
                    ' Item path: the category is looked up by CT_ID. With no matching row, Rows(0)
                    ' throws, and the catch sets VAT to "0" but leaves Tax_On_Net_Profit
                    ' unchanged.
                    Try
                        sql = "Select VAT, Tax_On_Net_Profit from Setup_Category SC Where ID=@CT_ID "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
                        adp = New SqlDataAdapter(cmd)
                        Dim dt As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt)


                        VAT_Percentage = dt.Rows(0)("VAT")
                        Tax_On_Net_Profit = dt.Rows(0)("Tax_On_Net_Profit").trim
                    Catch ex As Exception
                        VAT_Percentage = "0"
                    End Try
                Else  ' Service Section
                    ' Service path: it uses the Repairs category that is not marked deleted. This
                    ' lookup is not wrapped in its own Try, so a database error reaches the outer
                    ' catch and rolls back everything.
                    sql = "Select VAT, Tax_On_Net_Profit from Setup_Category SC Where Category='Repairs' and Delete_Flag='0' "
                    cmd = New SqlCommand(sql, con)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt2 As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt2)
                    If dt2.Rows.Count > 0 Then
                        VAT_Percentage = dt2.Rows(0)("VAT")
                        Tax_On_Net_Profit = dt2.Rows(0)("Tax_On_Net_Profit").trim
                    Else
                        VAT_Percentage = "0"
                        Tax_On_Net_Profit = "0"
                    End If


                End If
            End If

            If Default_Discount = "" Then Default_Discount = "0"
            ' The stop-tax checkbox overrides any looked-up rate. The empty check after it turns a
            ' blank rate into "0".
            If CB_Stop_Sales_TAX.Checked = True Then VAT_Percentage = "0"

            If VAT_Percentage = "" Then VAT_Percentage = "0"

            ' When the setting is "1", VAT is added on top of the price: 5% of 200 is 10.
            ' Otherwise the price already includes VAT: 200 - 200/1.05 is about 9.52.
            If Frm_Main.Sales_VAT_Calculations = "1" Then
                VAT_Amount = VAT_Percentage * 0.01 * Final_Price
                ' In both modes, tax on net profit charges the rate on the margin only. At 5% with
                ' Final_Price 200 and Cost_Price 150, that is 0.05 × 50 = 2.5.
                If Tax_On_Net_Profit = 1 Then VAT_Amount = VAT_Percentage * 0.01 * (Final_Price - Cost_Price)
            Else
                VAT_Amount = Final_Price - Final_Price / (1 + VAT_Percentage * 0.01)
                If Tax_On_Net_Profit = 1 Then VAT_Amount = VAT_Percentage * 0.01 * (Final_Price - Cost_Price)
            End If


            ' The carat box is zeroed for non-stone inventory. The gem audit rows below log
            ' T_Carat.Text as CT.
            If Inventory_Type <> "Stones" Then
                T_Carat.Text = "0"
            End If

            ' delete_flag is written as the literal '0'. Every other value is passed as a
            ' parameter, with Nothing turned into an empty string.
            Sql = " Insert into Quotation_Details (Labor_Cost_Price,Labor_Selling_Price,Default_Discount,VAT_Percentage,VAT_Amount,Weight_995,Unit_Price,Warehouse,Gold_Ounce,Silver_Ounce,Platinum_Ounce,O_ID,Operation_day,Operation_Day_Order_id,Shift_ID,Entry_Date, Inventory_Type,Item_Type,Stock_Type,Stock_ID,Barcode,Description,Price,Qty,Qty_R,Total_Price,Money_Selling_Price,Item_Discount,Final_Price,Appraisal_Price,Cost_price,Cost_Extra, C_ID,CT_ID,S_ID,delete_flag,Counter,Employee, Weight_Gold,Weight_Silver,Weight_Platinum,Weight_Diamond_A,Weight_Diamond_B,Weight_OS,Invoice_Text,Color,Size) " &
                 " values (@Labor_Cost_Price,@Labor_Selling_Price,@Default_Discount,@VAT_Percentage,@VAT_Amount,@Weight_995,@Unit_Price,@Warehouse,@Gold_Ounce,@Silver_Ounce,@Platinum_Ounce,@O_ID,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Entry_Date, " &
                 " @Inventory_Type,@Item_Type,@Stock_Type,@Stock_ID,@Barcode,@Description,@Price,@Qty,@Qty_R,@Total_Price,@Money_Selling_Price,@Item_Discount,@Final_Price,@Appraisal_Price,@Cost_Price,@Cost_Extra, " &
                 "@C_ID,@CT_ID,@S_ID,'0',@Counter,@Employee, @Weight_Gold,@Weight_Silver,@Weight_Platinum,@Weight_Diamond_A,@Weight_Diamond_B,@Weight_OS,@Invoice_Text, @Color, @Size )"
            cmd = New SqlCommand(Sql, con)
            cmd.Parameters.AddWithValue("@Labor_Cost_Price", If(Calculated_Labor_Cost_Price, ""))
            cmd.Parameters.AddWithValue("@Labor_Selling_Price", If(Calculated_Labor_Selling_Price, ""))
            cmd.Parameters.AddWithValue("@Default_Discount", If(Default_Discount, ""))
            cmd.Parameters.AddWithValue("@VAT_Percentage", If(VAT_Percentage, ""))
            cmd.Parameters.AddWithValue("@VAT_Amount", If(VAT_Amount, ""))
            cmd.Parameters.AddWithValue("@Weight_995", If(Weight_995, ""))
            cmd.Parameters.AddWithValue("@Unit_Price", If(Unit_Selling_Price, ""))
            cmd.Parameters.AddWithValue("@Warehouse", If(Warehouse, ""))
            cmd.Parameters.AddWithValue("@Gold_Ounce", If(Frm_Main.Gold_Ounce, ""))
            cmd.Parameters.AddWithValue("@Silver_Ounce", If(Frm_Main.Silver_Ounce, ""))
            cmd.Parameters.AddWithValue("@Platinum_Ounce", If(Frm_Main.Platinum_Ounce, ""))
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
            ' The same quantity text fills both Qty and Qty_R.
            cmd.Parameters.AddWithValue("@Qty", T_Qty.Text)
            cmd.Parameters.AddWithValue("@Qty_R", T_Qty.Text)
            cmd.Parameters.AddWithValue("@Total_Price", If(Total_Price, ""))
            cmd.Parameters.AddWithValue("@Money_Selling_Price", If(Money_Selling_Price, ""))
            cmd.Parameters.AddWithValue("@Item_Discount", If(Item_Discount, ""))
            cmd.Parameters.AddWithValue("@Final_Price", If(Final_Price, ""))
            ' Appraisal_Price is filled from Final_Price, not from a separate value.
            cmd.Parameters.AddWithValue("@Appraisal_Price", If(Final_Price, ""))
            cmd.Parameters.AddWithValue("@Cost_Price", If(Cost_Price, ""))
            cmd.Parameters.AddWithValue("@Cost_Extra", If(Cost_Extra, ""))
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
            cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
            cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
            ' The employee is stored uppercased here, while the inventory audit rows below store
            ' the login text as typed.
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


            ' Piece items log a single inventory audit row. Its Qty is the literal '0', and
            ' Stock_Qty is the inventory quantity read just before.
            If (RB_Jewelry_Inventory.Checked Or RB_Services.Checked) And Item_Type = "Piece" Then

                sql = "Select Qty,Warehouse from inventory where id=@Stock_Id "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Stock_Id", If(Stock_Id, ""))
                adp = New SqlDataAdapter(cmd)
                Dim DT As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT)
                ' If Stock_Id matches no inventory row, Rows(0) throws and the rollback also
                ' removes the Quotation_Details row. The shared Warehouse field is overwritten
                ' with the inventory's warehouse and keeps that value after this method.
                Bulk_Qty = DT.Rows(0).ItemArray(0).ToString
                Warehouse = DT.Rows(0).ItemArray(1).ToString
                Sql = "Insert into inventory_Audit_log (warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client,Weight_Gold,Weight_Silver,Weight_Platinum,Stock_Qty) values ( " &
                   " @Warehouse,@Employee,@Barcode,@Description,'0',@Entry_Date, " &
                "'Quotation Order',@Client,@Weight_Gold, " &
                    "@Weight_Silver,@Weight_Platinum,@Stock_Qty)"
                cmd = New SqlCommand(Sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", If(Warehouse, ""))
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Barcode", If(Barcode, ""))
                cmd.Parameters.AddWithValue("@Description", If(Stock_Description, ""))
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
                ' Apostrophes in the client name are replaced with spaces before logging.
                cmd.Parameters.AddWithValue("@Client", Replace(T_Client_Name.Text, "'", " "))
                cmd.Parameters.AddWithValue("@Weight_Gold", If(Weight_Gold_Invoice, ""))
                cmd.Parameters.AddWithValue("@Weight_Silver", If(Silver_Weight, ""))
                cmd.Parameters.AddWithValue("@Weight_Platinum", If(Platinum_Weight, ""))
                cmd.Parameters.AddWithValue("@Stock_Qty", If(Bulk_Qty, ""))
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


            ElseIf (RB_Jewelry_Inventory.Checked Or RB_Services.Checked) And Item_Type = "Bulk" Then
                ' Quantity defaults to "1" here, after the Quotation_Details insert has already
                ' used T_Qty.Text.
                If T_Qty.Text = "" Then T_Qty.Text = "1"
                ' With Stock_Qty "10" and quantity "3", the result is 7. Zero or negative stock
                ' becomes "0". A non-numeric value makes CInt throw, and the transaction rolls
                ' back.
                If Not CInt(Stock_Qty) > 0 Then
                    Stock_Qty = "0"
                Else
                    Stock_Qty = CInt(Stock_Qty) - CInt(T_Qty.Text)
                End If

                sql = "Select G_Weight_Gold,Qty,Warehouse from inventory where id=@Stock_Id "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Stock_Id", If(Stock_Id, ""))
                adp = New SqlDataAdapter(cmd)
                Dim DT As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT)
                Bulk_Weight = DT.Rows(0).ItemArray(0).ToString
                Bulk_Qty = DT.Rows(0).ItemArray(1).ToString
                Warehouse = DT.Rows(0).ItemArray(2).ToString
                ' G_Weight_Gold receives the form's Gold_Weight. Weight_Gold receives the
                ' G_Weight_Gold value just read from inventory.
                Sql = "Insert into inventory_Audit_log (G_Weight_Gold,warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client,Weight_Gold,Stock_Qty) values ( " &
                   " @G_Weight_Gold,@Warehouse,@Employee,@Barcode,@Description,'0',@Entry_Date, " &
                "'Quotation Order',@Client,@Weight_Gold,@Stock_Qty)"
                cmd = New SqlCommand(Sql, con)
                cmd.Parameters.AddWithValue("@G_Weight_Gold", If(Gold_Weight, ""))
                cmd.Parameters.AddWithValue("@Warehouse", If(Warehouse, ""))
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Barcode", If(Barcode, ""))
                cmd.Parameters.AddWithValue("@Description", If(Stock_Description, ""))
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
                cmd.Parameters.AddWithValue("@Client", Replace(T_Client_Name.Text, "'", " "))
                cmd.Parameters.AddWithValue("@Weight_Gold", If(Bulk_Weight, ""))
                cmd.Parameters.AddWithValue("@Stock_Qty", If(Bulk_Qty, ""))
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


            ElseIf RB_Gems_Inventory.Checked Then
                ' Both gem branches read the stone's carat and stone-count balances and log them
                ' with the client name as Description. They differ only in the Stones value.
                If NoStones_Flag = "1" Then
                    Sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where id =@Stock_Id "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Stock_Id", If(Stock_Id, ""))
                    adp = New SqlDataAdapter(cmd)
                    Dim DT As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT)
                    Dim Balance_Carat As String = DT.Rows(0)("Carat")
                    Dim Balance_Qty As String = DT.Rows(0)("Stones_Qty")
                    sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
                    cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                    cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Quotation Order"
                    cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = T_Carat.Text
                    ' Stones sold per piece log the entered quantity. Otherwise the count is
                    ' recorded as "Not Counted".
                    If Sell_Stone_Per_Piece.Trim = "1" Then
                        cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = T_Qty.Text
                    Else
                        cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = "Not Counted"
                    End If
                    cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Balance_Carat
                    cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Balance_Qty
                    cmd.Parameters.Add("@Description", SqlDbType.VarChar).Value = T_Client_Name.Text
                    cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = DT.Rows(0)("Warehouse")

                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                Else

                    sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where id =@Stock_Id "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Stock_Id", If(Stock_Id, ""))
                    adp = New SqlDataAdapter(cmd)
                    Dim DT As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT)
                    Dim Balance_Carat As String = DT.Rows(0)("Carat")
                    Dim Balance_Qty As String = DT.Rows(0)("Stones_Qty")
                    sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
                    cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                    cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Quotation Order"
                    cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = T_Carat.Text
                    ' When NoStones_Flag is not "1", the stone count is always logged as "0".
                    cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = "0"
                    cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Balance_Carat
                    cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Balance_Qty
                    cmd.Parameters.Add("@Description", SqlDbType.VarChar).Value = T_Client_Name.Text
                    cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = DT.Rows(0)("Warehouse")


                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
            End If

            ' Commit is reached only when every insert above succeeded.
            transaction.Commit()

        Catch ex As Exception
            ' The transaction can be Nothing when Open or BeginTransaction fails on the first
            ' call.
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If

            If con.State = ConnectionState.Open Then con.Close()
            ' This flag is the only failure signal the caller receives, since the exception is
            ' swallowed here.
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Builds one label row for the current counter from the stone's inventory row, then hands
    ''' printing to the status monitor form. Stock_Id must match a Stones_Inventory row, or reading
    ''' DG_Temp row 0 throws to the caller.
    ''' </summary>
    Public Sub Print_Barcode()

        sql = " Select Carat,Stones_Qty,Selling_Price_Carat_After_Discount from Stones_Inventory where id=@Stock_Id "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Stock_Id", If(Stock_Id, ""))
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable

        ' Finally closes the connection even if the fill fails, but the exception still
        ' propagates.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
        Finally
            con.Close()
        End Try
        ' The grid columns follow the select order: 0 is Carat, 1 is Stones_Qty and 2 is the
        ' discounted carat price.
        DG_Temp.DataSource = DT

        ' The main currency label is prefixed directly to the price text with no separator.
        Dim Price_App As String = [Frm_Main].Main_Currency_Label & DG_Temp.Item(2, 0).Value.ToString
        Dim Weight_Stones As String = DG_Temp.Item(0, 0).Value.ToString
        ' The label's Description is the stone quantity, not a text description.
        Dim Description As String = DG_Temp.Item(1, 0).Value.ToString
        Try


            ' This clears earlier rows for this counter so that only the new label remains. A
            ' failed delete is ignored, and the insert still runs.
            sql = " delete Z_Barcode where Counter=@Counter "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", If([Frm_Main].Counter, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
        End Try

        sql = "insert into Z_Barcode (Counter, Barcode,Price,Weight_Diamond,Description) values (@Counter,@Barcode,@Price,@Weight_Diamond,@Description)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", If([Frm_Main].Counter, ""))
        cmd.Parameters.AddWithValue("@Barcode", If(Barcode, ""))
        cmd.Parameters.AddWithValue("@Price", Price_App)
        ' "(ct)" is appended to the carat text, so "1.25" becomes "1.25(ct)".
        cmd.Parameters.AddWithValue("@Weight_Diamond", Weight_Stones & "(ct)")
        cmd.Parameters.AddWithValue("@Description", Description)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Receiver is set before Show so that the monitor form sees "Stone" when it is displayed.
        PrintJobStatusMonitor.Receiver = "Stone"
        PrintJobStatusMonitor.Show()
        PrintJobStatusMonitor.Hide()
    End Sub

    ''' <summary>
    ''' Backspace passes through untouched. An accepted key clears both flags, so the discount box
    ''' drives the new price and the resulting price change does not recompute the discount.
    ''' </summary>
    Private Sub T_Item_Discount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Item_Discount.KeyPress
        If Not e.KeyChar = ChrW(Keys.Back) Then
            If Char.IsNumber(e.KeyChar) _
            Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
                Dim Test As Double
                ' The candidate value is the current text with the key appended at the end. "10"
                ' plus "5" gives 105, which is over 100 and rejected.
                ' A leading 0 is added so a first decimal point reads as 0. A second point is rejected.
                If Double.TryParse("0" & T_Item_Discount.Text & e.KeyChar, Test) AndAlso Test <= 100 Then
                    e.Handled = False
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
    ''' When Check_Stop_Discount is "1", the user is typing a new price, so this box must not write
    ''' back to it.
    ''' </summary>
    Private Sub T_Item_Discount_TextChanged(sender As Object, e As EventArgs) Handles T_Item_Discount.TextChanged

        Try
            If Check_Stop_Discount <> "1" Then
                Check_Stop_Discount = "0"
                ' With Total_Price 500 and a discount of 10, the new price is 500 - 500 × 0.01 ×
                ' 10 = 450. Setting the text fires T_New_Price_TextChanged, which does nothing
                ' because Check_Trigger is "0".
                T_New_Price.Text = Total_Price - Total_Price * 0.01 * T_Item_Discount.Text

            End If
        Catch ex As Exception
            ' Empty or non-numeric discount text fails to convert, so the plain total is shown
            ' instead.
            T_New_Price.Text = T_Total.Text
        End Try
    End Sub
    ''' <summary>
    ''' Accepting a key marks the new price as user-driven. Check_Stop_Discount blocks the discount
    ''' box from writing back, and Check_Trigger lets this box recompute the discount.
    ''' </summary>
    Private Sub T_New_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_New_Price.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 45 _
            Or Asc(e.KeyChar) = 46 Then

            Check_Stop_Discount = "1"
            ' A decimal point alone leaves Check_Trigger at "0", so the discount is not recomputed
            ' until a digit follows.
            If Asc(e.KeyChar) = 46 Then
                Check_Trigger = "0"
            Else
                Check_Trigger = "1"
            End If

            e.Handled = False

            ' The minus sign passes the first test and sets the flags, but it is rejected here in
            ' the end.
            If Asc(e.KeyChar) = 45 Then
                e.Handled = True
            Else
                e.Handled = False
            End If

        Else
            e.Handled = True
        End If

    End Sub
    Public Sub T_New_Price_TextChanged(sender As Object, e As EventArgs) Handles T_New_Price.TextChanged
        Try
            If Check_Trigger = "1" Then
                ' With Total_Price 500 and a new price of 450, the discount is (500 - 450) / 5 =
                ' 10, rounded to two places. Setting it fires the discount box's TextChanged,
                ' which Check_Stop_Discount "1" keeps from changing the price.
                T_Item_Discount.Text = Math.Round((Total_Price - T_New_Price.Text) / (0.01 * Total_Price), 2)
            End If
        Catch ex As Exception
            ' An empty or non-numeric price fails the arithmetic and shows a zero discount.
            T_Item_Discount.Text = "0"
        End Try
    End Sub
End Class
