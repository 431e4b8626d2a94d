' Handles a click on the search-result grid and turns the selected row into an order line. It
' first checks that a client is chosen, that the sales source is set when required and that a
' quantity exists, then counts the barcode in Inventory_Barcode_Exclude. Jewelry and service rows
' are copied into form-level fields and handed to either the color/size popup or
' Proceed_With_Jewelry_Order. Gem rows are priced here: carat and stone quantity are validated,
' invoice text is built, cost and price come from per-carat or per-piece values, optionally from
' Retrieve_Rappaport_Price, then currency and discount are applied before
' Insert_Into_Product_Details, Load_Order_Items and Clear_Grid_Result run.
' Retrieve_Rappaport_Price returns its result through the shared field Rapnet_Selling_Price_Carat,
' which the caller blanks before each call.
Imports SyriLix.Cls_Other_Functions
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Quotation_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every read below uses DG_Main.SelectedRows(0), so a row must be selected when the click
    ''' arrives.
    ''' </summary>
    Sub DG_Main_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_Main.CellContentClick
        ' Clicks on the grid's last row are ignored and nothing is added.
        If DG_Main.SelectedRows(0).Index = DG_Main.RowCount - 1 Then
            Exit Sub
        End If

        ' An empty C_ID means no client has been chosen, so nothing is added.
        If C_ID = "" Then

            LocalizedMsgBox("Client Selection is Mandatory", vbInformation, "")
            Exit Sub
        End If
        ' The sales source is enforced only when the Sales_Source_Mandatory setting is "1".
        If CB_Source.Text = "" And Frm_Main.Sales_Source_Mandatory = "1" Then
            LocalizedMsgBox("Sales Source is mandatory!")
            Exit Sub
        End If
        ' An empty quantity defaults to 1, so the CInt comparison further down has a value to
        ' convert.
        If T_Qty.Text = "" Then
            T_Qty.Text = "1"
        End If


        Barcode = DG_Main.Item("Barcode", DG_Main.SelectedRows(0).Index).Value.ToString
        Skip_Weight_Calculations = DG_Main.Item("Skip_Weight_Calculations", DG_Main.SelectedRows(0).Index).Value.ToString

        ' The flag is reset on every click, so a barcode excluded on an earlier click does not
        ' carry over.
        Exclude_Flag = "0"
        sql = "Select count(*) from  Inventory_Barcode_Exclude where barcode =@Barcode "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", Barcode)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt_Exclude As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Exclude)
        con.Close()
        ' Any count above zero marks the barcode as excluded, which lets it pass the stock check
        ' below.
        If dt_Exclude.Rows(0).ItemArray(0) > 0 Then
            Exclude_Flag = "1"
        End If

        '----Procedure with jewelry_order
        If RB_Jewelry_Inventory.Checked Or RB_Services.Checked Then
            ' Most jewelry fields are read by column position, so reordering DG_Main's columns
            ' changes which values land in which fields.
            Item_Type = DG_Main.Item(9, DG_Main.SelectedRows(0).Index).Value.ToString
            ' The stock check applies only to non-Bulk items when neither Shopify_Flag nor
            ' Exclude_Flag is "1"; for example, Qty 3 against stock 2 on a non-Bulk item shows the
            ' message and adds nothing.
            If CInt(T_Qty.Text) > CInt(DG_Main.Item(10, DG_Main.SelectedRows(0).Index).Value.ToString) And Item_Type <> "Bulk" And Shopify_Flag <> "1" And Exclude_Flag <> "1" Then
                LocalizedMsgBox("Selected Qty doesn't exist in stock", vbInformation, "")
                Exit Sub
            End If
            Stock_Id = DG_Main.Item(4, DG_Main.SelectedRows(0).Index).Value.ToString

            Migrated = Frm_Main.Migrated.Trim
            Migrated_INV_ID = Frm_Main.Migration_Inventory_ID

            ' Migrated_Flag is assigned only when Migrated is "True"; for example, Stock_Id 150
            ' with Migration_Inventory_ID 200 gives "1", and 250 gives "0". Otherwise it keeps its
            ' previous value.
            If Migrated = "True" Then
                If CInt(Stock_Id) < CInt(Migrated_INV_ID) Then
                    Migrated_Flag = "1"
                Else
                    Migrated_Flag = "0"
                End If
            End If

            Category = DG_Main.Item(6, DG_Main.SelectedRows(0).Index).Value.ToString
            Stock_Description = DG_Main.Item(7, DG_Main.SelectedRows(0).Index).Value.ToString

            ' Each append has its own Try, so a missing column or an empty cell skips that part
            ' and leaves the description as it was.
            If Frm_Main.Sales_Description_With_Color_Size.Trim = "1" Then
                Try
                    If DG_Main.Item("G_Color", DG_Main.SelectedRows(0).Index).Value.ToString <> "" Then
                        Stock_Description += " - Gold Color " & DG_Main.Item("G_Color", DG_Main.SelectedRows(0).Index).Value.ToString
                    End If
                Catch
                End Try

                Try
                    If DG_Main.Item("G_Size", DG_Main.SelectedRows(0).Index).Value.ToString <> "" Then
                        Stock_Description += " - Size " & DG_Main.Item("G_Size", DG_Main.SelectedRows(0).Index).Value.ToString
                    End If
                Catch
                End Try
            End If

            ' This replaces the whole description, color and size suffixes included, with the
            ' category.
            If Frm_Main.Replace_Sales_Description_By_Category.Trim = "1" Then
                Stock_Description = Category
            End If
            Inventory_Type = DG_Main.Item(8, DG_Main.SelectedRows(0).Index).Value.ToString
            Stock_Qty = DG_Main.Item(10, DG_Main.SelectedRows(0).Index).Value.ToString
            Stock_Type = DG_Main.Item(11, DG_Main.SelectedRows(0).Index).Value.ToString
            Gold_Weight = DG_Main.Item(12, DG_Main.SelectedRows(0).Index).Value.ToString
            Loss = DG_Main.Item(13, DG_Main.SelectedRows(0).Index).Value.ToString
            Fixed_Cost_Price = DG_Main.Item(17, DG_Main.SelectedRows(0).Index).Value.ToString
            Gold_Labor_Cost_Price_Gram = DG_Main.Item(18, DG_Main.SelectedRows(0).Index).Value.ToString
            Fixed_Selling_Price = DG_Main.Item(19, DG_Main.SelectedRows(0).Index).Value.ToString
            Gold_Labor_Selling_Price_Gram = DG_Main.Item(20, DG_Main.SelectedRows(0).Index).Value.ToString
            Margin_Profit = DG_Main.Item(21, DG_Main.SelectedRows(0).Index).Value.ToString

            T_Equivalent_Gold_18K = DG_Main.Item(22, DG_Main.SelectedRows(0).Index).Value.ToString
            T_Equivalent_Silver = DG_Main.Item(23, DG_Main.SelectedRows(0).Index).Value.ToString
            ' The platinum equivalent sits at column 35, out of sequence with the gold and silver
            ' columns before it.
            T_Equivalent_Platinum = DG_Main.Item(35, DG_Main.SelectedRows(0).Index).Value.ToString

            Secondary_Currency_Flag = DG_Main.Item(41, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
            CT_ID = DG_Main.Item(31, DG_Main.SelectedRows(0).Index).Value.ToString
            Default_Discount = DG_Main.Item(42, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
            Warehouse = DG_Main.Item("Warehouse", DG_Main.SelectedRows(0).Index).Value.ToString.Trim
            Inventory_Color = DG_Main.Item("G_Color", DG_Main.SelectedRows(0).Index).Value.ToString.Trim
            Inventory_Size = DG_Main.Item("G_Size", DG_Main.SelectedRows(0).Index).Value.ToString.Trim

            ' With the Color_Size_Quotation setting on, the popup is shown instead, and the order
            ' line is not added inside this handler.
            If Frm_Main.Color_Size_Quotation = "1" Then
                Frm_Operations_Quotation_Color_Size_Popup.Show()
            Else
                Proceed_With_Jewelry_Order()
            End If

        ElseIf RB_Gems_Inventory.Checked Then

            ' ds_Gems is indexed by the grid's row index, so the grid rows must stay in the same
            ' order as the table rows for the right gem to be read.
            Sell_Stone_Per_Piece = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Sell_Stone_Per_Piece").ToString.Trim
            Parcel = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Parcel").ToString.Trim
            Certificate_Flag = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Certificate_Flag").ToString.Trim
            '-------------check
            Sell_Stone_Per_Piece = Sell_Stone_Per_Piece.Trim()
            ' A per-piece stone that is also a parcel still needs a carat entered.
            If Sell_Stone_Per_Piece = "1" And T_Carat.Text = "" And Parcel = "1" Then
                LocalizedMsgBox("Carat is mandatory", vbInformation, "")
                Exit Sub
            End If

            ' Certified stones always take their carat from the record, overwriting anything typed
            ' in T_Carat.
            If Certificate_Flag = "1" Then
                T_Carat.Text = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Carat").ToString.Trim
            End If


            If T_Carat.Text = "" And Sell_Stone_Per_Piece <> "1" And Certificate_Flag <> "1" Then
                LocalizedMsgBox("Carat is mandatory", vbInformation, "")
                Exit Sub
            ElseIf T_Stone_Qty.Text = "" And DG_Main.Item(12, DG_Main.SelectedRows(0).Index).Value.ToString.Trim = "0" And Certificate_Flag <> "1" And Sell_Stone_Per_Piece <> "1" Then
                LocalizedMsgBox("Stone Qty is mandatory", vbInformation, "")
                Exit Sub
            ElseIf Sell_Stone_Per_Piece <> "1" AndAlso IsNumeric(T_Carat.Text) AndAlso CDbl(T_Carat.Text) > CDbl(DG_Main.Item(7, DG_Main.SelectedRows(0).Index).Value.ToString) Then
                LocalizedMsgBox("Carat selected is not available in stock", vbInformation, "")
                Exit Sub

            Else

                ' Per-piece and certified stones default to a stone quantity of 1.
                If (Sell_Stone_Per_Piece = "1" Or Certificate_Flag = "1") And T_Stone_Qty.Text = "" Then
                    T_Stone_Qty.Text = "1"
                End If

                Dim dtStone As DataTable

                Try
                    ' The conversion exists only to test the input; a text that is not a number,
                    ' or is empty, lands in Catch and stops the click.
                    Dim CheckNumber As String = CDbl(T_Carat.Text)

                Catch
                    LocalizedMsgBox("Carat should be a number")
                    Exit Sub

                End Try


                Item_Type = "STONE"

                If T_Stone_Qty.Text <> "" Then
                    Try
                        Dim CheckNumber As String = CDbl(T_Stone_Qty.Text)

                    Catch
                        LocalizedMsgBox("Stone QTY should be a number")
                        Exit Sub

                    End Try
                End If


                Stock_Id = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Stock_ID").ToString
                Barcode = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Barcode").ToString
                Stock_Description = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Description").ToString
                ' Builds text such as "Carat: 1.5(ct) - Shape: Round - Size: ... - Clarity: ... -
                ' Color: ..."; the size part is left out for NoStones_Flag "1" rows.
                Invoice_Text = "Carat: " & T_Carat.Text & "(ct) - Shape: " & ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Shape").ToString

                If ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("NoStones_Flag").ToString.Trim <> "1" Then
                    Invoice_Text += " - Size: " & ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Stone_Size").ToString
                End If

                Invoice_Text += " - Clarity: " & ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Clarity").ToString & " - Color: " & ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Color").ToString


                If ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("FL").ToString <> "" Then
                    Invoice_Text += "- FL: " & ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("FL").ToString
                End If

                If ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Certificate_Flag").ToString.Trim = "1" Then
                    ' Certificate details go on a new line below the stone description.
                    Invoice_Text += vbNewLine & "  Certified From: " & ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Certificate_Type").ToString & " - Certification#: " & ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Certificate_Number").ToString

                End If

                NoStones_Flag = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("NoStones_Flag").ToString.Trim
                Inventory_Type = "Stones"
                ' Stones carry no gold weight; the entered carat is recorded as Weight_Diamond_A.
                Gold_Weight = "0"
                Weight_Diamond_A = T_Carat.Text
                Weight_Diamond_b = "0"
                Weight_OS = "0"


                Buying_Price_Gram = "0"
                Selling_Price_Gram = "0"

                ' T_Qty is overwritten with the stone quantity, or 1 when none was given.
                If T_Stone_Qty.Text <> "" Then
                    T_Qty.Text = T_Stone_Qty.Text
                Else
                    T_Qty.Text = "1"
                End If

                Unit_Cost_Price = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Purchase_Price_Carat_After_Discount").ToString

                ' Rappaport pricing applies only to certified stones with the setting on. For
                ' example, a looked-up 4000 per carat at 1.5 ct gives a Price of 6000, and an
                ' empty lookup falls back to the stored selling price per carat.
                If Frm_Main.Sell_Certified_Stones_Rap_Net_Price.Trim = "1" And Certificate_Flag = "1" Then
                    Rapnet_Selling_Price_Carat = ""
                    Retrieve_Rappaport_Price()
                    If Rapnet_Selling_Price_Carat <> "" Then
                        Price = CDbl(Rapnet_Selling_Price_Carat) * CDbl(T_Carat.Text)
                        Unit_Selling_Price = Rapnet_Selling_Price_Carat
                    Else
                        Price = CDbl(ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Selling_Price_Carat_After_Discount").ToString) * CDbl(T_Carat.Text)
                        Unit_Selling_Price = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Selling_Price_Carat_After_Discount").ToString
                    End If
                    Cost_Price = CDbl(ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Purchase_Price_Carat_After_Discount").ToString) * CDbl(T_Carat.Text)
                Else
                    ' For per-piece stones the price is always the per-unit selling price times
                    ' the stone count (2 stones at 300 gives 600), while the cost is multiplied by
                    ' the carat or the count depending on the Gems_Purchase_Price_Per_Carat_Only
                    ' setting.
                    If Sell_Stone_Per_Piece.Trim = "1" Then
                        If Frm_Main.Gems_Purchase_Price_Per_Carat_Only.Trim = "1" Then

                            Cost_Price = CDbl(ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Purchase_Price_Carat_After_Discount").ToString) * CDbl(T_Carat.Text)
                            Unit_Selling_Price = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Selling_Price_Carat_After_Discount").ToString
                        Else
                            Cost_Price = CDbl(ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Purchase_Price_Carat_After_Discount").ToString) * CDbl(T_Stone_Qty.Text)
                            Unit_Selling_Price = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Selling_Price_Carat_After_Discount").ToString
                        End If
                        Price = CDbl(ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Selling_Price_Carat_After_Discount").ToString) * CDbl(T_Stone_Qty.Text)
                    Else
                        ' Default case: cost and price are both per-carat values times the carat.
                        Cost_Price = CDbl(ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Purchase_Price_Carat_After_Discount").ToString) * CDbl(T_Carat.Text)
                        Price = CDbl(ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Selling_Price_Carat_After_Discount").ToString) * CDbl(T_Carat.Text)
                        Unit_Selling_Price = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Selling_Price_Carat_After_Discount").ToString
                    End If
                End If
                ' Secondary-currency stones are converted with the buy rate for cost and the sell
                ' rate for price, rounded to 2 decimals; for example, a Price of 100 at rate 1.5
                ' becomes 150 under "Multiply" and 66.67 otherwise.
                If ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Secondary_Currency_Flag").ToString.Trim = "1" Then
                    If Frm_Main.Currency_Control = "Multiply" Then
                        Cost_Price = Math.Round(CDbl(Cost_Price) * CDbl(Frm_Main.LBP_RATE_Buy), 2)
                        Price = Math.Round(CDbl(Price) * CDbl(Frm_Main.LBP_RATE_SELL), 2)


                    Else
                        Cost_Price = Math.Round(CDbl(Cost_Price) / CDbl(Frm_Main.LBP_RATE_Buy), 2)
                        Price = Math.Round(CDbl(Price) / CDbl(Frm_Main.LBP_RATE_SELL), 2)
                    End If

                End If

                Total_Price = Price
                ' Discount precedence: the default discount is used only when the type is "DEFAULT
                ' DISC", a non-zero client discount overrides it, and an empty result becomes 0.
                If Frm_Main.Inventory_Discount_Type = "DEFAULT DISC" Then
                    Item_Discount = Default_Discount
                End If

                If Client_Discount <> "" And Client_Discount <> "0" Then
                    Item_Discount = Client_Discount
                End If

                If Item_Discount = "" Then
                    Item_Discount = "0"

                End If
                ' The discount is a percentage; for example, 1000 at 10 gives 1000 - 1000 * 0.01 *
                ' 10 = 900.
                Final_Price = CDbl(Total_Price) - (CDbl(Total_Price) * 0.01 * CDbl(Item_Discount))

                Category = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Category").ToString
                CT_ID = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("CT_ID").ToString
                Warehouse = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Warehouse").ToString

                '------------------ get stones ID
                sql = "Select S_Id from Stones_Inventory where ID=@ID and delete_flag='0'"

                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", Stock_Id)
                adp = New SqlClient.SqlDataAdapter(cmd)
                dtStone = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dtStone)
                con.Close()
                DG_Temp.DataSource = dtStone
                ' S_ID is read from the first cell of DG_Temp; if no undeleted Stones_Inventory
                ' row matches, there is no cell (0,0) and this line throws.
                S_ID = DG_Temp.Item(0, 0).Value.ToString

                '-----------end
                Weight_995 = "0"
                ' The item is inserted first, then the order items are reloaded and the search
                ' result cleared, in that order.
                Insert_Into_Product_Details()

                Load_Order_Items()
                Clear_Grid_Result()

            End If


        End If

    End Sub
    ''' <summary>
    ''' Looks up a per-carat price for the selected gem from Gems_Rappaport. It runs only when
    ''' carat, shape, color, size and clarity are all non-empty; otherwise
    ''' Rapnet_Selling_Price_Carat is left unchanged, which is why the caller blanks it first. It
    ''' also overwrites the form-level Carat field.
    ''' </summary>
    Public Sub Retrieve_Rappaport_Price()
        Dim Inventory_Size As String = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Stone_Size").ToString.Trim
        Dim Inventory_Color As String = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Color").ToString.Trim
        Dim Inventory_Shape As String = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Shape").ToString.Trim
        Dim Inventory_Clarity As String = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Clarity").ToString.Trim
        Carat = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Carat").ToString.Trim

        If Carat <> "" And Inventory_Shape <> "" And Inventory_Color <> "" And Inventory_Size <> "" And Inventory_Clarity <> "" Then
            Dim Inventory_Shape_R As String
            ' Every shape whose name does not contain "ROUND" is looked up as "pear".
            If Inventory_Shape.ToUpper.Contains("ROUND") Then
                Inventory_Shape_R = "round"
            Else
                Inventory_Shape_R = "pear"
            End If
            ' A size such as ".5" becomes "0.5" before the range query.
            If Inventory_Size.StartsWith(".") Then
                Inventory_Size = "0" & Inventory_Size
            End If

            ' LC and FL are both looked up as "if"; other clarities are only lowercased, so "VS1"
            ' becomes "vs1".
            If Inventory_Clarity = "LC" Or Inventory_Clarity = "FL" Then
                Inventory_Clarity = "if"
            Else
                Inventory_Clarity = Inventory_Clarity.ToLower
            End If
            ' The row is chosen by shape, color and clarity plus a size range; for example, size
            ' 0.5 matches a row whose low_size is at most 0.5 and whose high_size is at least 0.5.
            sql = " Select caratprice from Gems_Rappaport where 1=1 
                   and shape=@Shape and color=@Color and clarity=@Clarity 
                   and @Size between low_size and high_size 
                "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Shape", Inventory_Shape_R)
            cmd.Parameters.AddWithValue("@Color", Inventory_Color.ToLower)
            cmd.Parameters.AddWithValue("@Clarity", Inventory_Clarity)
            cmd.Parameters.AddWithValue("@Size", Inventory_Size)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim ds As New DataTable

            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            con.Close()
            ' Only the first matching row's caratprice is used, and no match yields an empty
            ' string, which makes the caller use the stored price.
            If ds.Rows.Count > 0 Then
                Rapnet_Selling_Price_Carat = ds.Rows(0).Item("caratprice").ToString
            Else
                Rapnet_Selling_Price_Carat = ""
            End If

        End If

    End Sub

End Class
