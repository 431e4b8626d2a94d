' Runs the sales order screen's stock search, its price conversions, dynamic service pricing,
' spreading a discount over the order total, billing one detail line into a new order, and payment
' selection. Most handlers read textbox values and settings held on Frm_Main, such as rates, VAT
' switches and display options. They write results into other textboxes or form-level fields, then
' hand off to routines such as Sell_Service, B_Set_Discount_Click or Proceed_With_Visa to finish
' the work. Database work reuses the form's shared con, cmd, adp and sql fields, opening and
' closing the connection around each statement. Several handlers call other event handlers with
' Nothing arguments, so those handlers must not read sender or e.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports QRCoder
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Text

Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form


    'ROUTINES AND SUBS FROM INVENTORY UNIT
    Private Sub T_Price_Secondary_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles T_Price_Secondary.TextChanged
        ' Converts only when the secondary price parses as a number, so partial typing leaves
        ' T_New_Price untouched. Currency_Control picks the direction: with a rate of 1500, an
        ' input of 10 gives 15000 when multiplying and 0.01 when dividing, rounded to two
        ' decimals.
        If IsNumeric(T_Price_Secondary.Text) Then
            Dim Rate As String = Frm_Main.LBP_RATE_SELL
            If Frm_Main.Currency_Control = "Multiply" Then
                T_New_Price.Text = Math.Round(T_Price_Secondary.Text * Frm_Main.LBP_RATE_SELL, 2)
            Else
                T_New_Price.Text = Math.Round(T_Price_Secondary.Text / Frm_Main.LBP_RATE_SELL, 2)
            End If
        End If

    End Sub

    Public Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' Closing first keeps the later con.Open from failing when an earlier handler left the
        ' shared connection open.
        If con.State = ConnectionState.Open Then con.Close()


        ' Jewelry stock is searched by its own routine, and only the gems branch below builds its
        ' query here.
        If RB_Jewelry_Inventory.Checked = True Then

            Search_Jewelry_Inventory()

        Else

            If RB_Gems_Inventory.Checked = True Then


                ' The first two selected columns depend on where images are stored, so the grid
                ' column indices used further down shift with this choice.
                If Frm_Main.Images_Location = "DB" Then
                    sql = " select   Image_DB, Image_File_Directory, "
                Else
                    sql = " select   Image_File_Name, Image_File_Directory,  "
                End If

                sql += " G.ID as [Stock_ID], Entry_Date, Barcode, Carat , Cut as [Shape], Clarity, Color,FL,
                    NoStones_Flag,Finish_Cut,Finish_Polish,Finish_Symmetry,Shades,
                C.Category, Description,  Stone_Size, Stones_Qty,
                  Purchase_Price_Carat_After_Discount, Selling_Price_Carat_After_Discount, 
                Certificate_Flag, Certificate_Type, 
            Certificate_Number, Cachette_Number,C.ID as [CT_ID],
            Secondary_Currency_Flag,Sell_Stone_Per_Piece,G.Warehouse,G.Parcel,' ' as Skip_Weight_Calculations
            From Stones_Inventory G, suppliers S, Setup_Category C  
            where S.Id = G.S_ID
            and  C.ID = G.CT_ID and g.delete_flag='0' and "
                ' Only stock that is still available is listed: per-piece stones need a quantity
                ' above zero, and stones sold by weight need carats above zero.
                sql += "      ( (Sell_Stone_Per_Piece ='1' and  Stones_Qty > 0 ) or 
                 (Sell_Stone_Per_Piece ='0' and   carat > 0)
          )
               "
                ' Each filter clause is appended only when its input is filled, so an empty box
                ' widens the search instead of matching empty values.
                If CB_Warehouse.Text <> "" Then
                    sql += " And warehouse =@Warehouse "
                End If
                If T_Description_Search.Text <> "" Then
                    sql += " and description like '%' + @Description + '%' "

                End If
                If T_S_Barcode.Text <> "" Then
                    sql += " And Barcode=@Barcode "
                End If
                ' The category filter needs both a selected category name and a non-empty CT_ID,
                ' which prevents matching a blank category id.
                If CB_S_Category.Text <> "" And CT_ID <> "" Then
                    sql += " And  CT_ID=@CT_ID "
                End If

                cmd = New SqlCommand(sql, con)
                ' All four parameters are always added, but a parameter only narrows the results
                ' when its clause was appended above.
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                cmd.Parameters.AddWithValue("@Description", T_Description_Search.Text)
                cmd.Parameters.AddWithValue("@Barcode", T_S_Barcode.Text)
                cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
                adp = New SqlDataAdapter(cmd)
                cmd.CommandTimeout = 360

                Dim dt_SO As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_SO)
                con.Close()
                DG_Main.DataSource = dt_SO
                ' In database-image mode a picture column built from Image_DB is added to the
                ' grid, and the branch below sizes it.
                If Frm_Main.Images_Location = "DB" Then Cls_Grid_Picture_Column.Add(DG_Main, "Image_DB")
                ' ds_Gems is cleared and then pointed at the same table the grid shows, so later
                ' gem lookups read the current search results.
                ds_Gems.Clear()
                ds_Gems = dt_SO
                ' Column visibility and image loading run only when the row count is not 1.
                If DG_Main.RowCount <> 1 Then
                    DG_Main.Rows(0).Selected = False
                    Dim i As Integer
                    i = 0
                    Do
                        DG_Main.Columns(i).Visible = True
                        i += 1
                    Loop Until i = DG_Main.Columns.Count - 1
                    If Frm_Main.Images_Location = "DB" Then
                        DG_Main.Columns(1).Visible = False
                        CType(DG_Main.Columns.Item(2), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                    Else
                        Try
                            DG_Main.Columns(2).Visible = False
                            Dim di As Integer
                            di = 0
                            Do

                                Try

                                    ' Each row's picture comes from disk. An Empty.jpg name maps
                                    ' to a fixed gallery placeholder, and any other row uses the
                                    ' column 3 value as the full file path.
                                    If DG_Main.Item(2, di).Value.ToString = "Empty.jpg" Then
                                        DG_Main.Rows(di).Cells(1).Value = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                                    Else
                                        DG_Main.Rows(di).Cells(1).Value = Image.FromFile((DG_Main.Item(3, di).Value.ToString))
                                    End If

                                Catch

                                End Try

                                DG_Main.Rows(di).Height = 90
                                di += 1
                            Loop Until di = DG_Main.Rows.Count - 1
                        Catch
                        End Try
                        CType(DG_Main.Columns.Item(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                    End If
                End If

                ' These indices follow the select list's column order, so adding or reordering
                ' selected columns changes which columns are hidden here and at index 21.
                DG_Main.Columns(3).Visible = False
                DG_Main.Columns(4).Visible = False
                DG_Main.Columns.Item("NoStones_Flag").Visible = False
                DG_Main.Columns.Item("Finish_Cut").Visible = False
                DG_Main.Columns.Item("Finish_Polish").Visible = False
                DG_Main.Columns.Item("Finish_Symmetry").Visible = False
                DG_Main.Columns.Item("Shades").Visible = False
                DG_Main.Columns.Item("FL").Visible = False
                DG_Main.Columns.Item("Parcel").Visible = False
                ' For one specific business name, the descriptive stone columns are hidden as
                ' well.
                If Frm_Main.Business_Name = "Example Jewels" Then
                    DG_Main.Columns.Item("Description").Visible = False
                    DG_Main.Columns.Item("Clarity").Visible = False
                    DG_Main.Columns.Item("Color").Visible = False
                    DG_Main.Columns.Item("Stone_Size").Visible = False
                End If
                'since gems now are per piece and most likely cost is not calculated so I will hide the cost column 
                If Frm_Main.Gen_Show_Cost_Price = "OFF" Then
                    DG_Main.Columns(21).Visible = False
                End If
            End If
        End If

        ' With automatic add on, a search that leaves exactly two grid rows picks the first row
        ' and adds it through the grid's cell-click handler. The barcode is then cleared ready for
        ' the next scan.
        If Frm_Main.Sales_Order_Automatic_Add.Trim = "1" Then

            If DG_Main.RowCount = 2 Then
                DG_Main.Rows(0).Selected = True
                DG_Main_CellContentClick(Nothing, Nothing)
                T_S_Barcode.Clear()
            End If

        Else
            ' Without automatic add, the barcode box is cleared and refocused so the next scan
            ' goes straight into it.
            T_S_Barcode.Clear()
            T_S_Barcode.Focus()
        End If

    End Sub

    Private Sub B_ADMIN_ACCESS_Click(sender As Object, e As EventArgs) Handles B_ADMIN_ACCESS.Click
        ' Receiver is set before Show so the approval popup is tagged as called from sales.
        Frm_POPUP_ADMIN_APPROVAL.Receiver = "Sales"
        Frm_POPUP_ADMIN_APPROVAL.Show()
    End Sub
    Private Sub DG_Menu_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Menu.CellContentClick

    End Sub
    Private Sub T_SELLING_PRICE_PER_GRAM_TextChanged(sender As Object, e As EventArgs) Handles T_SELLING_PRICE_PER_GRAM.TextChanged

    End Sub

    Private Sub T_Gold_Price_Per_Gram_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_Price_Per_Gram.TextChanged
        'FORMULAS TO CALCULATE GOLD TYPES BASE IS 24K

        Try
            ' A lock value of "1" keeps the per-karat rates from being recalculated while the gram
            ' price text changes.
            If Lock_Selling_Price_Per_Gram_Change <> "1" Then
                ' Each karat's rate is the base gram price scaled by its fineness over
                ' Sales_Price_Gram_Purity and rounded to a whole number. With a base of 60 and a
                ' purity of 999.99, 18K becomes round(60 × 750 / 999.99) = 45 and 24K stays 60.
                Frm_Main.Gold_Selling_18K = Math.Round(T_Gold_Price_Per_Gram.Text * 750 / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Selling_14K = Math.Round(T_Gold_Price_Per_Gram.Text * 585 / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Selling_9K = Math.Round(T_Gold_Price_Per_Gram.Text * 375 / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Selling_21K = Math.Round(T_Gold_Price_Per_Gram.Text * 875 / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Selling_22K = Math.Round(T_Gold_Price_Per_Gram.Text * 917 / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Selling_24K = Math.Round(T_Gold_Price_Per_Gram.Text * 999.99 / Frm_Main.Sales_Price_Gram_Purity)


                ' Buying rates are set with the same formula as selling rates, so both sets match
                ' after this handler runs.
                Frm_Main.Gold_Buying_18K = Math.Round(T_Gold_Price_Per_Gram.Text * 750 / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Buying_14K = Math.Round(T_Gold_Price_Per_Gram.Text * 585 / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Buying_9K = Math.Round(T_Gold_Price_Per_Gram.Text * 375 / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Buying_21K = Math.Round(T_Gold_Price_Per_Gram.Text * 875 / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Buying_22K = Math.Round(T_Gold_Price_Per_Gram.Text * 917 / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Buying_24K = Math.Round(T_Gold_Price_Per_Gram.Text * 999.99 / Frm_Main.Sales_Price_Gram_Purity)
            End If
        Catch

            ' Any failure, such as an empty or non-numeric gram price, restores the rates by
            ' reloading them.
            Frm_Main.Load_Gold_Rates()

        End Try

    End Sub

    Public Sub B_DO_Proceed_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_DO_Proceed.Click
        ' Fields are checked in this order and the first missing one stops the sale with its own
        ' message. The sales source is required only when Sales_Source_Mandatory is "1".
        If T_DP_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description Is Mandatory")
            Exit Sub
        End If
        If T_DP_Selling_Price.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Selling Price Is Mandatory")
            Exit Sub
        End If
        If T_DP_Cost_Price.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Cost Price Is Mandatory")
            Exit Sub
        End If
        If CB_Source.Text = "" And Frm_Main.Sales_Source_Mandatory = "1" Then
            Cls_Other_Functions.LocalizedMsgBox("Sales Source is mandatory!")
            Exit Sub
        End If


        ' These form-level fields carry the dynamic-priced item into Sell_Service, which runs
        ' after they are all set.
        Warehouse = CB_Warehouse.Text
        Cost_Price = T_DP_Cost_Price.Text
        Price = T_DP_Selling_Price.Text
        Stock_Description = T_DP_Description.Text
        Stock_Purity = CB_Purity.Text
        Loss = T_DP_Loss.Text

        ' VAT is zeroed only when the stop-tax box is ticked, otherwise VAT_Percentage keeps its
        ' existing value.
        If CB_Stop_Sales_TAX.Checked = True Then
            VAT_Percentage = "0"
        End If
        ' Marks the item being sold as a service rather than a stock item.
        Service_Item_Flag = "1"


        Sell_Service()

    End Sub

    Private Sub T_DP_Cost_Price_TextChanged(sender As Object, e As EventArgs) Handles T_DP_Cost_Price.TextChanged



    End Sub

    Private Sub B_DP_CANCEL_Click(sender As Object, e As EventArgs) Handles B_DP_CANCEL.Click
        ' Clears every dynamic pricing input before hiding the panel, so the next opening starts
        ' empty.
        T_DP_Selling_Price.Clear()
        T_DP_Cost_Price.Clear()
        T_DP_Description.Clear()
        T_DP_Loss.Clear()
        P_Dynamic_Pricing.Visible = False

    End Sub
    Private Sub B_APPLY_NEW_DISCOUNT_Click(sender As Object, e As EventArgs) Handles B_APPLY_NEW_DISCOUNT.Click
        ' Runs only when both a target total and the pre-discount total exist, and only after the
        ' user confirms.
        If T_NEW_TOTAL.Text <> "" And Total_Before_Discount <> "" Then
            Dim answer
            answer = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Apply the Discount on Total ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Update !")
            If answer = vbYes Then
                'TOTALS ROUTINE

                Dim i As Integer
                Dim Temp_Total As String
                i = 0
                ' The target total is copied once, because the per-row handlers called below may
                ' change the screen's textboxes.
                Temp_Total = T_NEW_TOTAL.Text
                Do
                    Try
                        'select the new row if the table changed position
                        DG_Details.Rows(i).Selected = True

                        ' Selecting the row and calling the details click handler loads that row
                        ' as the current item before its price is recomputed.
                        DG_Details_CellContentClick(Nothing, Nothing)

                        'reCalculate price
                        T_New_Price.Text = Temp_Total * Total_Price / Total_Before_Discount
                        T_Item_Discount.Text = Math.Round(((Total_Price - T_New_Price.Text) / (0.01 * Total_Price)), 2)
                        B_Set_Discount_Click(Nothing, Nothing)
                    Catch

                    End Try

                    i += 1
                Loop Until i = DG_Details.Rows.Count - 1

            End If

        End If

    End Sub

    Private Sub T_DP_Selling_Price_TextChanged(sender As Object, e As EventArgs) Handles T_DP_Loss.TextChanged

    End Sub


    Private Sub P_Stock_Filter_Paint(sender As Object, e As PaintEventArgs) Handles P_Stock_Filter.Paint

    End Sub

    Private Sub B_BILL_ITEM_Click(sender As Object, e As EventArgs) Handles B_BILL_ITEM.Click

        ' The next order number is the highest O_ID within the current operation day and day order
        ' id, plus one.
        sql = " Select max(O_ID) from Order_Main
            where Operation_Day =@Operation_Day 
            and Operation_Day_Order_Id=@Operation_Day_Order_ID "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
        cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Operation_Day_Order_ID, ""))
        adp = New SqlDataAdapter(cmd)

        Dim dt_PP As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_PP)
        con.Close()
        DG_Temp.DataSource = dt_PP
        Dim NEW_O_ID As String
        Try
            NEW_O_ID = DG_Temp.Item(0, 0).Value.ToString
            ' A null, empty or zero maximum, or any read failure, starts numbering at 1.
            If NEW_O_ID = "" Or NEW_O_ID = "0" Then
                NEW_O_ID = "1"
            Else
                NEW_O_ID = CInt(NEW_O_ID) + 1
            End If
        Catch
            NEW_O_ID = "1"
        End Try

        ' One timestamp is reused for both the order header date and the detail's entry date, so
        ' the two records match.
        Dim H_Date As String = Now

        ' The header is created with status, subtotal, discount and total all set to zero, and the
        ' detail row is then attached to it.
        sql = " Insert into Order_Main (C_ID,Remarks,Shopify_Order_Name,Shopify_Order_Id,warehouse,O_Id,O_Date,O_Status,Subtotal,Discount,Total,Operation_Day,Operation_Day_Order_ID, Shift_ID,I_ID,Payment_Flag,Delete_Flag,Counter,Employee) values ( @C_ID, @Remarks, 
        @Shopify_Order_Name,@Shopify_Order_ID,@Warehouse,@O_ID,
        @O_Date,'0','0','0','0',@Operation_Day,@Operation_Day_Order_ID,@Shift_ID
        ,'0','0','0',@Counter,@Employee)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        cmd.Parameters.AddWithValue("@Remarks", T_INVOICE_REMARKS.Text)
        cmd.Parameters.AddWithValue("@Shopify_Order_Name", If(Shopify_Order_Name, ""))
        cmd.Parameters.AddWithValue("@Shopify_Order_ID", If(Shopify_Order_ID, ""))
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@O_ID", NEW_O_ID)
        cmd.Parameters.AddWithValue("@O_Date", H_Date)
        cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
        cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Operation_Day_Order_ID, ""))
        cmd.Parameters.AddWithValue("@Shift_ID", If(Shift_ID, ""))
        cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text.ToUpper)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        sql = " Update Order_Details set  Entry_Date=@Entry_Date,O_ID=@O_ID,Operation_Day=@Operation_Day,Operation_Day_Order_ID=@Operation_Day_Order_ID
                where ID= @ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", H_Date)
        cmd.Parameters.AddWithValue("@O_ID", NEW_O_ID)
        cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
        cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Operation_Day_Order_ID, ""))
        ' The detail to move is taken from the selected DG_Details row, so a row must be selected
        ' before billing.
        cmd.Parameters.AddWithValue("@ID", DG_Details.Item("ID", DG_Details.SelectedRows(0).Index).Value.ToString)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        'HERE WE NEED TO JUMP BACK TO THE 360 

        Frm_LookUp_Orders.receiver = "Customer 360"
        ' After billing, the order lookup opens in Customer 360 mode for the same client and this
        ' form closes.
        Frm_LookUp_Orders.Client_ID = C_ID
        Frm_LookUp_Orders.Show()
        Me.Close()

    End Sub

    Private Sub DG_FAST_HEADER_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_FAST_HEADER.CellContentClick

    End Sub


    Private Sub DG_CARD_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DG_CARD.CellContentClick
        Try
            ' Payment cannot start until the order has a VAT-inclusive total shown.
            If T_Total_TTC.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Need to add your items first!")
                Exit Sub
            End If

            ' A value of "0" in column 0 of the chosen payment row opens the mixed-payment popup,
            ' and any other value settles directly with the named method.
            If DG_CARD.Item(0, DG_CARD.SelectedRows(0).Index).Value.ToString = "0" Then
                ' Both client receipt voucher forms must be closed before either payment path can
                ' continue.
                If Application.OpenForms.OfType(Of Frm_Accounts_Client_Receipt_Voucher)().Any Then
                    Cls_Other_Functions.LocalizedMsgBox("Please Close the Client Receipt Voucher First", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                If Application.OpenForms.OfType(Of Frm_Accounts_Client_Receipt_Voucher_995)().Any Then
                    Cls_Other_Functions.LocalizedMsgBox("Please Close the Client Receipt Voucher First", MsgBoxStyle.Information, "")
                    Exit Sub
                End If

                ' The amount passed on is the VAT-inclusive total when VAT calculation is on, and
                ' the plain total otherwise.
                If Frm_Main.Sales_VAT_Calculations = "1" Then
                    Frm_Popup_Mixed_Payment.Total_TTC = T_Total_TTC.Text
                    Frm_Popup_Mixed_Payment.L_Total.Text = "TOTAL " + Frm_Main.Main_Currency_Label + " " + T_Total_TTC.Text
                Else
                    Frm_Popup_Mixed_Payment.Total_TTC = T_Total.Text
                    Frm_Popup_Mixed_Payment.L_Total.Text = "TOTAL " + Frm_Main.Main_Currency_Label + " " + T_Total.Text
                End If

                Frm_Popup_Mixed_Payment.Show()
            Else
                Dim answer
                answer = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Settle the Order by using " + DG_CARD.Item(1, DG_CARD.SelectedRows(0).Index).Value.ToString + " ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm !")
                If answer = vbYes Then
                    If Application.OpenForms.OfType(Of Frm_Accounts_Client_Receipt_Voucher)().Any Then
                        Cls_Other_Functions.LocalizedMsgBox("Please Close the Client Receipt Voucher First", MsgBoxStyle.Information, "")
                        Exit Sub
                    End If
                    If Application.OpenForms.OfType(Of Frm_Accounts_Client_Receipt_Voucher_995)().Any Then
                        Cls_Other_Functions.LocalizedMsgBox("Please Close the Client Receipt Voucher First", MsgBoxStyle.Information, "")
                        Exit Sub
                    End If
                    ' The method name in column 1 is stored both as the card type and as the
                    ' payment method before Proceed_With_Visa runs.
                    Card_Type_Selected = DG_CARD.Item(1, DG_CARD.SelectedRows(0).Index).Value.ToString
                    Payment_Method = DG_CARD.Item(1, DG_CARD.SelectedRows(0).Index).Value.ToString
                    Proceed_With_Visa()
                End If
            End If

        Catch

        End Try

    End Sub


    Private Sub CB_Services_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Services.CheckedChanged
        RB_Check()
    End Sub


    Private Sub P_Split_Item_Discount_Paint(sender As Object, e As PaintEventArgs) Handles P_Split_Item_Discount.Paint

    End Sub

    Private Sub T_Price_TTC_TextChanged(sender As Object, e As EventArgs) Handles T_Price_TTC.TextChanged
        Try
            ' Flags that this price change came from the VAT-inclusive box.
            Check_Trigger = "1"
            If CB_Stop_Sales_TAX.Checked = True Then
                VAT_Percentage = "0"
            End If
            'first scenario if vat NOT 0 and TTC not blank 

            If T_Price_TTC.Text <> "" And VAT_Percentage > 0 Then

                ' The net price is taken out of the VAT-inclusive price. With an input of 118 and
                ' VAT of 18, 118 / 1.18 gives 100.
                T_New_Price.Text = Math.Round(((T_Price_TTC.Text / (1 + (0.01 * VAT_Percentage)))), 2)

            ElseIf VAT_Percentage = 0 Then
                T_New_Price.Text = T_Price_TTC.Text
            End If
        Catch

        End Try
    End Sub

    Private Sub B_Scroll_Up_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BP_Scroll_Up.Click
        ' Each grid scrolls in its own Try, so going past the first or last row in one grid does
        ' not stop the other from scrolling.
        Try
            DG_Menu.FirstDisplayedScrollingRowIndex = DG_Menu.FirstDisplayedScrollingRowIndex - 1

        Catch

        End Try
        Try
            DG_Main.FirstDisplayedScrollingRowIndex = DG_Main.FirstDisplayedScrollingRowIndex - 1
        Catch

        End Try

    End Sub

    Private Sub B_Scroll_Down_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BP_Scroll_Down.Click
        Try
            DG_Menu.FirstDisplayedScrollingRowIndex = DG_Menu.FirstDisplayedScrollingRowIndex + 1
        Catch

        End Try
        Try
            DG_Main.FirstDisplayedScrollingRowIndex = DG_Main.FirstDisplayedScrollingRowIndex + 1
        Catch

        End Try


    End Sub

End Class
