' Event handlers of the quotation and order form that change item discounts and VAT, scroll the
' grids, and finish or print the order. Most price changes follow one pattern. Values come from
' text boxes and form-level fields such as Total_Price and VAT_Percentage. They are written to
' Quotation_Details through the shared con and cmd, and Load_Order_Items then refreshes
' DG_Details. The bulk discount reuses the single-item path by selecting each grid row and running
' the cell-click and set-discount handlers in turn. Each database write opens and closes the
' shared connection itself.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Quotation_Order
    Inherits System.Windows.Forms.Form

    Private Sub B_APPLY_NEW_DISCOUNT_Click(sender As Object, e As EventArgs) Handles B_APPLY_NEW_DISCOUNT.Click
        ' Both the target total and the pre-discount total must be present, and
        ' Total_Before_Discount is checked against an empty string before it is used as a divisor
        ' below.
        If T_NEW_TOTAL.Text <> "" And Total_Before_Discount <> "" Then
            Dim P0 = "Are you sure you want to Apply the Discount on Total ?"
            Dim P1 = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
            Dim P2 = "Confirm Update !"
            Dim P3 = Cls_Other_Functions.LocalizedMsgBox(P0, P1, P2)
            If P3 = vbYes Then
                Dim i As Integer
                Dim New_Total As String = T_NEW_TOTAL.Text
                Dim Failed_Rows As Integer = 0
                i = 0
                ' The loop stops one short of Rows.Count, so the grid's trailing placeholder row
                ' is not processed.
                Do While i < DG_Details.Rows.Count - 1
                    Try
                        ' Each pass selects the row and runs the cell-click handler before
                        ' Total_Price is read, so the row price used below is whatever that
                        ' handler sets for the selected row.
                        DG_Details.Rows(i).Selected = True
                        DG_Details_CellContentClick(Nothing, Nothing)
                        ' A row's share of the new total matches its share of the old one, and the
                        ' percentage is derived from that. For example, a new total of 900, an old
                        ' total of 1000 and a row price of 200 give 900*200/1000 = 180, and then
                        ' (200-180)/(0.01*200) = 10 percent, which B_Set_Discount_Click applies.
                        T_New_Price.Text = New_Total * Total_Price / Total_Before_Discount
                        T_Item_Discount.Text = Math.Round(((Total_Price) - (T_New_Price.Text)) / (0.01 * Total_Price), 2)
                        B_Set_Discount_Click(Nothing, Nothing)
                    Catch
                        ' A row that throws is counted and skipped, so the remaining rows still
                        ' get the discount and one message reports the failures at the end.
                        Failed_Rows = Failed_Rows + 1
                    End Try
                    i = i + 1
                Loop
                If Failed_Rows > 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("The Discount could not be applied to some items")
                End If
            End If
        End If
    End Sub

    Private Sub CB_Services_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Services.CheckedChanged
        RB_Check()
    End Sub

    Private Sub T_Price_TTC_TextChanged(sender As Object, e As EventArgs) Handles T_Price_TTC.TextChanged
        Try
            Check_Trigger = "1"

            ' With the sales-tax stop box ticked, VAT_Percentage is forced to zero, which makes
            ' the net price equal to the entered tax-inclusive price.
            If CB_Stop_Sales_TAX.Checked = True Then
                VAT_Percentage = "0"
            End If
            If T_Price_TTC.Text <> "" And VAT_Percentage > 0 Then
                ' Strips VAT from the tax-inclusive price: 115 at 15 percent gives 115 / 1.15 =
                ' 100. Non-numeric text throws, and the empty Catch leaves T_New_Price as it was.
                T_New_Price.Text = Math.Round(T_Price_TTC.Text / (1 + (0.01 * VAT_Percentage)), 2)
            ElseIf VAT_Percentage = 0 Then
                T_New_Price.Text = T_Price_TTC.Text
            End If
        Catch
        End Try
    End Sub

    Private Sub B_Scroll_Up_Click(sender As Object, e As EventArgs) Handles BP_Scroll_Up.Click
        ' Each grid moves by one row. An index outside a grid's rows throws, and the separate Try
        ' blocks keep a grid that is already at its end from blocking the other grid.
        Try
            DG_Menu.FirstDisplayedScrollingRowIndex = DG_Menu.FirstDisplayedScrollingRowIndex - 1
        Catch
        End Try
        Try
            DG_Main.FirstDisplayedScrollingRowIndex = DG_Main.FirstDisplayedScrollingRowIndex - 1
        Catch
        End Try
    End Sub

    Private Sub B_Scroll_Down_Click(sender As Object, e As EventArgs) Handles BP_Scroll_Down.Click
        Try
            DG_Menu.FirstDisplayedScrollingRowIndex = DG_Menu.FirstDisplayedScrollingRowIndex + 1
        Catch
        End Try
        Try
            DG_Main.FirstDisplayedScrollingRowIndex = DG_Main.FirstDisplayedScrollingRowIndex + 1
        Catch
        End Try
    End Sub

    Private Sub B_Set_Disount_Money_Click(sender As Object, e As EventArgs) Handles B_Set_Disount_Money.Click
        ' The confirmation appears only when Sales_Popups is 1; otherwise the update runs straight
        ' away.
        If Frm_Main.Sales_Popups = 1 Then
            Dim P0 = "Are you sure you want to Update the Selected Entry ?"
            Dim P1 = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
            Dim P2 = "Confirm Update !"
            Dim P3 = Cls_Other_Functions.LocalizedMsgBox(P0, P1, P2)
            If P3 = vbNo Then Exit Sub
        End If
        If T_New_Money_Price.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Amount is Mandatory")
        Else
            ' The flat-discount ceiling is enforced only when a ceiling is set, exceeding it is
            ' switched off and no admin approval is recorded. The discount is measured as the drop
            ' from Total_Price.
            If Inventory_Type = "Purchase Order" And Frm_Main.Allowed_Flat_Discount_Sales_Order_Gold <> 0 And Frm_Main.OP_Exceed_Allowed_Discount = "OFF" And Admin_Approval <> "1" Then
                If (Total_Price - T_New_Price.Text > Frm_Main.Allowed_Flat_Discount_Sales_Order_Gold) Then
                    Cls_Other_Functions.LocalizedMsgBox("You Have crossed the allowed discount")
                    Exit Sub
                End If
            End If

            If CB_Stop_Sales_TAX.Checked = True Then
                VAT_Percentage = "0"
            End If

            ' Setting "1" treats the amount as net and adds VAT on top, so 100 at 5 percent gives
            ' 5. Any other setting treats the amount as VAT-inclusive and extracts the VAT part,
            ' so 105 - 105/1.05 = 5.
            If Frm_Main.Sales_VAT_Calculations = "1" Then
                VAT_Amount = VAT_Percentage * (0.01) * T_New_Money_Price.Text
            Else
                VAT_Amount = T_New_Money_Price.Text - (T_New_Money_Price.Text / (1 + (VAT_Percentage * 0.01)))
            End If

            sql = " Update Quotation_Details set 
                     Money_Selling_Price=@Money_Selling_Price,VAT_Amount= @VAT_Amount
                where ID= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Money_Selling_Price", T_New_Money_Price.Text)
            cmd.Parameters.AddWithValue("@VAT_Amount", VAT_Amount)
            ' The row ID comes from the first selected grid row, so a row must be selected or
            ' SelectedRows(0) throws.
            cmd.Parameters.AddWithValue("@ID", DG_Details.Item("ID", DG_Details.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' This second update reads the Money_Selling_Price written by the first, so the two
            ' must run in this order. Price and Unit_Price become the gold part, built from
            ' Gold_Ounce and Weight_995, plus that amount. Total_Price and Final_Price multiply
            ' the same sum by QTY.
            sql = " Update Quotation_Details set 
            Price= (((Gold_Ounce * 32 / 1000) * Weight_995) + Money_Selling_Price),
            Total_Price= (((Gold_Ounce * 32 / 1000) * Weight_995) + Money_Selling_Price)*QTY, Final_Price=(((Gold_Ounce * 32 / 1000) * Weight_995) + Money_Selling_Price)*Qty, Unit_Price=(((Gold_Ounce * 32 / 1000) * Weight_995) + Money_Selling_Price)
                where ID= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", DG_Details.Item("ID", DG_Details.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' The grid is reloaded to show the recomputed prices before the edit panels are
            ' hidden.
            Load_Order_Items()
            P_Split_Item_Discount.Visible = False
            P_Discount.Visible = False
            P_Description.Visible = False
            P_Split_Item_Discount.Visible = False
        End If
    End Sub

    Private Sub B_Delete_Item_Money_Click(sender As Object, e As EventArgs) Handles B_Delete_Item_Money.Click
        ' Deleting a money line has no logic of its own and runs Button4_Click.
        Button4_Click(Nothing, Nothing)
    End Sub

    Private Sub CB_Split_Charges_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Split_Charges.CheckedChanged
        Try
            ' In report mode, toggling the box writes nothing.
            If Receiver <> "Report" Then
                If CB_Split_Charges.Checked = True Then
                    Dim l As Integer
                    l = 0
                    Do
                        If CB_Stop_Sales_TAX.Checked = True Then
                            VAT_Percentage = "0"
                        End If

                        ' Uses the same two VAT modes as the money-price update, but works from
                        ' each row's Money_Selling_Price in the grid and keys the update on the ID
                        ' in column index 1.
                        If Frm_Main.Sales_VAT_Calculations = "1" Then
                            VAT_Amount = VAT_Percentage * (0.01) * DG_Details.Item("Money_Selling_Price", l).Value.ToString
                        Else
                            VAT_Amount = DG_Details.Item("Money_Selling_Price", l).Value.ToString - (DG_Details.Item("Money_Selling_Price", l).Value.ToString / (1 + (VAT_Percentage * 0.01)))
                        End If
                        sql = " Update Quotation_Details set  VAT_Amount=@VAT_Amount
                    where ID= @ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@VAT_Amount", VAT_Amount)
                        cmd.Parameters.AddWithValue("@ID", DG_Details.Item(1, l).Value.ToString)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                        l = l + 1
                    Loop Until l = DG_Details.RowCount - 1
                    Load_Order_Items()
                Else 'Unsplitting
                    Dim l As Integer
                    l = 0
                    Do
                        If CB_Stop_Sales_TAX.Checked = True Then
                            VAT_Percentage = "0"
                        End If
                        ' Rows whose ID cell is blank are skipped.
                        If DG_Details.Item(1, l).Value.ToString <> "" Then
                            ' Unsplitting lets the database recompute VAT from each row's own
                            ' VAT_Percentage and final_price columns.
                            sql = " Update Quotation_Details set VAT_Amount = VAT_Percentage *0.01* final_price 
                  where ID= @ID"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@ID", DG_Details.Item(1, l).Value.ToString)
                            con.Open()
                            cmd.ExecuteNonQuery()
                            con.Close()
                        End If
                        l = l + 1
                    Loop Until l = DG_Details.RowCount - 1
                    Load_Order_Items()
                End If
                P_Discount.Visible = False
                P_Split_Charges.Visible = False
            End If
        Catch
            ' An order with no items reads the placeholder row and ends here with nothing to update.
            If con.State = ConnectionState.Open Then con.Close()
            ' The connection is closed just above when a failure left it open, so later handlers
            ' can open it again. Rows updated before the failure keep their new VAT, and the
            ' warning appears only when the grid holds items beyond the trailing row.
            If DG_Details.RowCount > 1 Then Cls_Other_Functions.LocalizedMsgBox("VAT could not be updated for all items")
        End Try
    End Sub

    Private Sub B_Credit_Order_Click(sender As Object, e As EventArgs) Handles B_Credit_Order.Click
        ' In report mode the button reprints the invoice, optionally prints exchange barcodes and
        ' closes without saving.
        If Receiver = "Report" Then
            B_Credit_Order.Visible = False
            Print_Invoice()
            If Frm_Main.Barcode_Exchange.Trim = "1" Then
                Dim P0 = "Do you want to print an Exchange Barcode?"
                Dim P1 = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
                Dim P2 = "Press Yes to Print !"
                Dim P3 = Cls_Other_Functions.LocalizedMsgBox(P0, P1, P2)
                If P3 = MsgBoxResult.Yes Then
                    Print_Return_Barcodes()
                End If
            End If
            Me.Close()
        ElseIf Receiver = "New Order" Or Receiver = "Open Existing" Then
            ' A RowCount of 1 means only the trailing empty row is present, so there is nothing to
            ' invoice.
            If DG_Details.RowCount = 1 Then
                Cls_Other_Functions.LocalizedMsgBox("You Can't Close and empty Invoice", MsgBoxStyle.Information, "")
            Else
                Dim P0 = "Are you sure you want to Close Order #" & O_ID & " ?"
                Dim P1 = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
                Dim P2 = "Confirm !"
                Dim P3 = Cls_Other_Functions.LocalizedMsgBox(P0, P1, P2)
                If P3 <> vbYes Then Exit Sub
                ' Saving is refused while either client receipt voucher form is open, or when the
                ' sales source is mandatory but empty. These checks run only after the user
                ' confirms.
                If (Application.OpenForms().OfType(Of Frm_Accounts_Client_Receipt_Voucher).Any) Then
                    Cls_Other_Functions.LocalizedMsgBox("Please Close the Client Receipt Voucher First", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                If (Application.OpenForms().OfType(Of Frm_Accounts_Client_Receipt_Voucher_995).Any) Then
                    Cls_Other_Functions.LocalizedMsgBox("Please Close the Client Receipt Voucher First", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                If CB_Source.Text = "" And Frm_Main.Sales_Source_Mandatory = "1" Then
                    Cls_Other_Functions.LocalizedMsgBox("Sales Source is mandatory!")
                    Exit Sub
                End If
                B_Credit_Order.Visible = False
                ' Payment_Type and Payment_Method are set before Save_Invoice so the saved invoice
                ' is recorded as a credit order.
                Payment_Type = "CREDIT ORDER"
                Payment_Method = "LAYAWAY / ON ACCOUNT / MIXED PAYMENT"
                Save_Invoice()
                ' The follow-up steps and closing run only when Transaction_Failed is not "1"
                ' after the save.
                If Transaction_Failed <> "1" Then
                    If Frm_Main.Barcode_Exchange.Trim = "1" Then
                        Dim P4 = "Do you want to print an Exchange Barcode?"
                        Dim P5 = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
                        Dim P6 = "Press Yes to Print !"
                        Dim P7 = Cls_Other_Functions.LocalizedMsgBox(P4, P5, P6)
                        If P7 = MsgBoxResult.Yes Then
                            Print_Return_Barcodes()
                        End If
                    End If
                    ' When the gold purchase box is ticked, the buy-gold form receives the client
                    ' ID and name before it is shown.
                    If CB_Gold_Purchase.Checked Then
                        Frm_Operations_Buy_Gold.C_ID = C_ID
                        Frm_Operations_Buy_Gold.T_Name.Text = T_Client_Name.Text
                        Frm_Operations_Buy_Gold.Show()
                    End If
                    Me.Close()
                End If
            End If
        End If
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub B_Print_Certificate_Click(sender As Object, e As EventArgs) Handles B_Print_Certificate.Click
        ' A description that starts with the valuation prefix opens that appraisal instead of
        ' printing a certificate. For example, "Valuation - Ref#42" sets A_ID to "42". The
        ' appraisal form must not already be open.
        If T_Description.Text.StartsWith("Valuation - Ref#") Then
            If Application.OpenForms().OfType(Of Frm_Operations_Appraisal).Any Then
                Cls_Other_Functions.LocalizedMsgBox("Please Close the Appraisal / Valuation form first", MsgBoxStyle.Information, "")
            Else
                Frm_Operations_Appraisal.A_ID = T_Description.Text.Replace("Valuation - Ref#", "")
                Frm_Operations_Appraisal.Receiver = "revisit"
                Frm_Operations_Appraisal.Show()
            End If
        Else
            Print_Certificate()
        End If
    End Sub
End Class
