' Event handlers for the sales order form that reprice a single gold line, recompute VAT across
' the order's lines, settle the order by cash, card or on credit, and print certificates. Each
' database step builds a parameterized SqlCommand on the form's shared con, opening and closing it
' around one statement, and most handlers then call Load_Order_Items so the grid reflects the rows
' just written. The settlement handlers set the shared Payment_Type and Payment_Method fields
' before calling Save_Invoice. After that they check Transaction_Failed to decide whether to print
' barcodes, open the gold purchase form and close.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces the money part of the selected line's price, recomputes that line's VAT from the
    ''' new amount, then rebuilds the line's price columns in SQL. The first confirmation appears
    ''' only when Frm_Main.Sales_Popups is 1.
    ''' </summary>
    Private Sub B_Set_Disount_Money_Click(sender As Object, e As EventArgs) Handles B_Set_Disount_Money.Click
        If Frm_Main.Sales_Popups = 1 Then
            If LocalizedMsgBox("Are you sure you want to Update the Selected Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Update !") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        ' Only the empty case is checked here; the arithmetic below relies on Visual Basic's
        ' implicit string-to-number conversion of this text.
        If T_New_Money_Price.Text = "" Then
            LocalizedMsgBox("Amount is Mandatory") : Exit Sub
        End If

        ' All four conditions must hold for the limit to apply: a Purchase Order inventory type, a
        ' nonzero flat limit, exceeding switched OFF, and no admin approval of "1".
        If Inventory_Type = "Purchase Order" And Not Frm_Main.Allowed_Flat_Discount_Sales_Order_Gold = 0 And Frm_Main.OP_Exceed_Allowed_Discount = "OFF" And Not Admin_Approval = "1" Then
            ' The order is refused when the new price is below Total_Price by more than the
            ' allowed flat amount.
            If Total_Price - T_New_Price.Text > Frm_Main.Allowed_Flat_Discount_Sales_Order_Gold Then
                LocalizedMsgBox("You Have crossed the allowed discount")
                Exit Sub
            End If
        End If
        ' This writes the shared VAT_Percentage field, so the zero rate stays in effect for any
        ' later calculation that reads it.
        If CB_Stop_Sales_TAX.Checked = True Then VAT_Percentage = "0"

        ' With setting "1" VAT is added on top of the price, so 15% of 100 gives 15. Otherwise the
        ' price already includes VAT and the tax is extracted: 115 - 115 / 1.15 = 15.
        If Frm_Main.Sales_VAT_Calculations = "1" Then
            ' Lines flagged Tax_On_Net_Profit are taxed only on the margin over cost, in both
            ' modes. For example, 15% of (100 - 60) gives 6.
            If DG_Details.Item("Tax_On_Net_Profit", DG_Details.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                VAT_Amount = VAT_Percentage * 0.01 * (T_New_Money_Price.Text - DG_Details.Item("Cost_Price", DG_Details.SelectedRows(0).Index).Value.ToString.Trim)
            Else
                VAT_Amount = VAT_Percentage * 0.01 * T_New_Money_Price.Text
            End If
        Else
            If DG_Details.Item("Tax_On_Net_Profit", DG_Details.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                VAT_Amount = VAT_Percentage * 0.01 * (T_New_Money_Price.Text - DG_Details.Item("Cost_Price", DG_Details.SelectedRows(0).Index).Value.ToString.Trim)
            Else
                VAT_Amount = T_New_Money_Price.Text - (T_New_Money_Price.Text / (1 + (VAT_Percentage * 0.01)))
            End If
        End If

        ' The money price is stored first because the next statement reads Money_Selling_Price
        ' back from the row to build the totals.
        sql = " Update Order_Details Set 
                     Money_Selling_Price=@Money_Selling_Price,VAT_Amount= @VAT_Amount
                where ID= @ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Money_Selling_Price", T_New_Money_Price.Text)
        cmd.Parameters.AddWithValue("@VAT_Amount", VAT_Amount)
        cmd.Parameters.AddWithValue("@ID", Me.DG_Details.Item("ID", DG_Details.SelectedRows(0).Index).Value.ToString)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Price is recomputed from the row's stored gold and weight columns plus the new money
        ' price. For example, Gold_Ounce 2000 and Weight_995 10 give 2000 * 32 / 1000 * 10 = 640,
        ' and adding 50 gives 690. Total_Price and Final_Price are then 690 * QTY.
        sql = " Update Order_Details set 
            Price= (((Gold_Ounce * 32 / 1000) * Weight_995) + Money_Selling_Price),
            Total_Price= (((Gold_Ounce * 32 / 1000) * Weight_995) + Money_Selling_Price)*QTY, Final_Price=(((Gold_Ounce * 32 / 1000) * Weight_995) + Money_Selling_Price)*Qty, Unit_Price=(((Gold_Ounce * 32 / 1000) * Weight_995) + Money_Selling_Price)
                where ID= @ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", Me.DG_Details.Item("ID", DG_Details.SelectedRows(0).Index).Value.ToString)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The grid is reloaded so its rows show the new prices, and the editing panels are hidden
        ' again.
        Load_Order_Items()
        P_Split_Item_Discount.Visible = False : P_Discount.Visible = False : P_Description.Visible = False : B_BILL_ITEM.Visible = False : P_Split_Item_Discount.Visible = False

    End Sub
    ''' <summary>
    ''' Removing the money item reuses the Button4 click handler and passes no sender or event
    ''' arguments.
    ''' </summary>
    Private Sub B_Delete_Item_Money_Click(sender As Object, e As EventArgs) Handles B_Delete_Item_Money.Click
        Button4_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Recomputes and stores VAT_Amount for every grid line when split charges is toggled; the form
    ''' does nothing when opened as a Report. Checking the box hides the cash and card controls, and
    ''' unchecking it shows them again.
    ''' </summary>
    Private Sub CB_Split_Charges_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Split_Charges.CheckedChanged
        Try
            If Not Receiver = "Report" Then
                If CB_Split_Charges.Checked = True Then
                    B_Cash.Visible = False : B_Visa.Visible = False : P_VISA.Visible = False
                    P_VISA.Visible = False
                    Dim i As Integer = 0
                    ' In Country mode a single rate is looked up for the client's Country. A
                    ' missing row or any error sets the rate to "0", so the loop below still runs.
                    If Frm_Main.VAT_Type = "Country" Then

                        Try
                            sql = "Select VAT from Setup_Country_Map SC Where Country=@Country "
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@Country", If(Country, ""))
                            adp = New SqlDataAdapter(cmd)
                            Dim dt_Results As New DataTable
                            con.Open()
                            adp.SelectCommand.ExecuteNonQuery()
                            adp.Fill(dt_Results)
                            con.Close()
                            If dt_Results.Rows.Count = 0 Then
                                VAT_Percentage = "0"
                            Else
                                VAT_Percentage = dt_Results.Rows(0).Item("VAT")
                            End If
                        Catch ex As Exception
                            VAT_Percentage = "0"
                        End Try
                        ' This second Close covers the case where the catch above left the
                        ' connection open after a failed query.
                        Try
                            con.Close()
                        Catch ez As Exception

                        End Try
                    End If
                    ' The exit test is at the bottom, so the body runs before any count is
                    ' checked. The loop stops when i reaches RowCount - 1, which leaves out the
                    ' grid's last row.
                    Do
                        If CB_Stop_Sales_TAX.Checked = True Then VAT_Percentage = "0"
                        Try
                            If Frm_Main.VAT_Type = "Country" Then
                                If Frm_Main.Sales_VAT_Calculations = "1" Then
                                    ' Country mode applies the single looked-up rate to every
                                    ' line. It uses the same add-on or VAT-inclusive formulas as
                                    ' the single-line handler, without the net-profit case.
                                    VAT_Amount = VAT_Percentage * 0.01 * DG_Details.Item("Money_Selling_Price", i).Value.ToString
                                Else
                                    VAT_Amount = DG_Details.Item("Money_Selling_Price", i).Value.ToString - (DG_Details.Item("Money_Selling_Price", i).Value.ToString / (1 + (VAT_Percentage * 0.01)))
                                End If
                            Else
                                ' Outside Country mode, each row's own VAT_Percentage column
                                ' supplies the rate. The net-profit test reads each row's own
                                ' flag, cost and money price.
                                If DG_Details.Item("Tax_On_Net_Profit", i).Value.ToString.Trim = "1" Then
                                    VAT_Amount = If(CB_Stop_Sales_TAX.Checked, "0", DG_Details.Item("VAT_Percentage", i).Value.ToString) * 0.01 * (DG_Details.Item("Money_Selling_Price", i).Value.ToString - DG_Details.Item("Cost_Price", i).Value.ToString.Trim)
                                Else
                                    If Frm_Main.Sales_VAT_Calculations = "1" Then
                                        VAT_Amount = DG_Details.Item("VAT_Percentage", i).Value.ToString * 0.01 * DG_Details.Item("Money_Selling_Price", i).Value.ToString
                                    Else
                                        VAT_Amount = DG_Details.Item("Money_Selling_Price", i).Value.ToString - (DG_Details.Item("Money_Selling_Price", i).Value.ToString / (1 + (DG_Details.Item("VAT_Percentage", i).Value.ToString * 0.01)))
                                    End If
                                End If
                            End If
                        Catch ex As Exception
                            ' A row whose values cannot be converted is stored with a VAT_Amount
                            ' of zero rather than stopping the loop.
                            VAT_Amount = "0"
                        End Try

                        sql = " Update Order_Details set  VAT_Amount=@VAT_Amount
                    where ID= @ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@VAT_Amount", VAT_Amount)
                        cmd.Parameters.AddWithValue("@ID", DG_Details.Item("ID", i).Value.ToString)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                        i = i + 1
                    Loop Until i = DG_Details.RowCount - 1
                    Load_Order_Items()
                Else
                    B_Cash.Visible = True : B_Visa.Visible = True : P_VISA.Visible = True
                    Dim i As Integer = 0
                    Do
                        If CB_Stop_Sales_TAX.Checked = True Then VAT_Percentage = "0"
                        ' Column index 1 supplies the row ID here, and rows where it is empty are
                        ' skipped. The VAT is recomputed in SQL from each row's own stored
                        ' VAT_Percentage and final_price, not from the form field.
                        If Not DG_Details.Item(1, i).Value.ToString = "" Then

                            sql = " Update Order_Details set VAT_Amount = VAT_Percentage *0.01* final_price 
                  where ID= @ID"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@ID", DG_Details.Item(1, i).Value.ToString)
                            con.Open()
                            cmd.ExecuteNonQuery()
                            con.Close()
                        End If
                        i = i + 1
                    Loop Until i = DG_Details.RowCount - 1
                    Load_Order_Items()
                End If
                P_Discount.Visible = False : P_Split_Charges.Visible = False
            End If

        Catch ex As Exception
            ' Closing here lets later handlers call con.Open without hitting an already-open
            ' connection, because SqlConnection.Open throws if the connection is already open.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            LocalizedMsgBox(ex.Message)
        End Try
    End Sub

    Private Sub T_S_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_S_Barcode.TextChanged
    End Sub

    Private Sub T_Client_Name_TextChanged(sender As Object, e As EventArgs) Handles T_Client_Name.TextChanged

    End Sub

    ''' <summary>
    ''' Unlike cash, this confirmation is always shown, whatever the Sales_Popups setting is.
    ''' </summary>
    Private Sub B_Visa_Click(sender As Object, e As EventArgs) Handles B_Visa.Click
        If LocalizedMsgBox("Are you sure you want to Settle the Order in VISA ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
            ' Settlement is refused while either client receipt voucher form is open. The same two
            ' checks appear in the cash and credit handlers.
            If (Application.OpenForms().OfType(Of Frm_Accounts_Client_Receipt_Voucher).Any) Then
                LocalizedMsgBox("Please Close the Client Receipt Voucher First", MsgBoxStyle.Information, "") : Exit Sub
            End If

            If (Application.OpenForms().OfType(Of Frm_Accounts_Client_Receipt_Voucher_995).Any) Then
                LocalizedMsgBox("Please Close the Client Receipt Voucher First", MsgBoxStyle.Information, "") : Exit Sub
            End If
            If CB_Source.Text = "" And Frm_Main.Sales_Source_Mandatory = "1" Then
                LocalizedMsgBox("Sales Source is mandatory!") : Exit Sub
            End If
            'Card Id 

            sql = "select count(ID) from Setup_Cards_Type where delete_flag='0' "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt_Results As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Results)
            con.Close()
            ' Counts the active card types to choose the path. Exactly one settles at once as
            ' CREDIT CARD, more than one opens the card-type picker, and zero reports that cards
            ' are not configured. The picker path leaves Proceed_With_Visa to be triggered from
            ' that form.
            If dt_Results.Rows(0).ItemArray(0) = 1 Then
                Payment_Method = "CREDIT CARD"
                Proceed_With_Visa()
            ElseIf dt_Results.Rows(0).ItemArray(0) > 0 Then
                Frm_Popup_Select_Card_Type.Show()
            ElseIf dt_Results.Rows(0).ItemArray(0) = 0 Then
                LocalizedMsgBox("Visa not configured")
            Else
            End If
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Shared card settlement step; Payment_Method is expected to be set by the caller before this
    ''' runs. The payment buttons are hidden before saving, and the rest runs only when Save_Invoice
    ''' did not set Transaction_Failed to "1".
    ''' </summary>
    Sub Proceed_With_Visa()
        B_Cash.Visible = False : B_Visa.Visible = False : B_Credit_Order.Visible = False
        Payment_Type = "VISA"
        Save_Invoice()
        If Not Transaction_Failed = "1" Then
            If Frm_Main.Barcode_Exchange.Trim = "1" Then
                If LocalizedMsgBox("Do you want to print an Exchange Barcode?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Press Yes to Print !") = MsgBoxResult.Yes Then
                    Print_Return_Barcodes()
                End If
            End If

            ' When gold purchase is ticked, the client's ID and name are passed to the buy-gold
            ' form before this form closes.
            If CB_Gold_Purchase.Checked = True Then
                Frm_Operations_Buy_Gold.C_ID = C_ID
                Frm_Operations_Buy_Gold.T_Name.Text = T_Client_Name.Text
                Frm_Operations_Buy_Gold.Show()
            End If
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs the same sequence as the card path, but inline, with both payment fields set to CASH.
    ''' </summary>
    Private Sub B_Cash_Click(sender As Object, e As EventArgs) Handles B_Cash.Click
        If Frm_Main.Sales_Popups = 1 Then
            If LocalizedMsgBox("Are you sure you want to Cash the Order ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        If (Application.OpenForms().OfType(Of Frm_Accounts_Client_Receipt_Voucher).Any) Then
            LocalizedMsgBox("Please Close the Client Receipt Voucher First", MsgBoxStyle.Information, "") : Exit Sub
        End If
        If (Application.OpenForms().OfType(Of Frm_Accounts_Client_Receipt_Voucher_995).Any) Then
            LocalizedMsgBox("Please Close the Client Receipt Voucher First", MsgBoxStyle.Information, "") : Exit Sub
        End If
        If CB_Source.Text = "" And Frm_Main.Sales_Source_Mandatory = "1" Then
            LocalizedMsgBox("Sales Source is mandatory!") : Exit Sub
        End If
        B_Cash.Visible = False : B_Visa.Visible = False : B_Credit_Order.Visible = False
        Payment_Type = "CASH"
        Payment_Method = "CASH"
        Save_Invoice()
        If Not Transaction_Failed = "1" Then
            If Frm_Main.Barcode_Exchange.Trim = "1" Then
                If LocalizedMsgBox("Do you want to print an Exchange Barcode?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Press Yes to Print !") = MsgBoxResult.Yes Then
                    Print_Return_Barcodes()
                End If
            End If

            If CB_Gold_Purchase.Checked = True Then
                Frm_Operations_Buy_Gold.C_ID = C_ID
                Frm_Operations_Buy_Gold.T_Name.Text = T_Client_Name.Text
                Frm_Operations_Buy_Gold.Show()
            End If
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' The action depends on Receiver. Report only reprints the invoice and its barcodes without
    ''' saving, New Order and Open Existing save the order as a credit order, and any other value
    ''' does nothing.
    ''' </summary>
    Private Sub B_Credit_Order_Click(sender As Object, e As EventArgs) Handles B_Credit_Order.Click
        If Receiver = "Report" Then
            B_Cash.Visible = False : B_Visa.Visible = False : B_Credit_Order.Visible = False
            Print_Invoice()
            If Frm_Main.Barcode_Exchange.Trim = "1" Then
                If LocalizedMsgBox("Do you want to print an Exchange Barcode?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Press Yes to Print !") = MsgBoxResult.Yes Then
                    Print_Return_Barcodes()
                End If
            End If
            Me.Close()
        ElseIf Receiver = "New Order" Or Receiver = "Open Existing" Then
            ' A row count of 1 is treated as an order with no item lines, so an empty invoice
            ' cannot be closed.
            If DG_Details.RowCount = 1 Then LocalizedMsgBox("You Can't Close and empty Invoice", MsgBoxStyle.Information, "") : Exit Sub
            If LocalizedMsgBox("Are you sure you want to Close Order #" + O_ID + " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
                If (Application.OpenForms().OfType(Of Frm_Accounts_Client_Receipt_Voucher).Any) Then
                    LocalizedMsgBox("Please Close the Client Receipt Voucher First", MsgBoxStyle.Information, "") : Exit Sub
                End If
                If (Application.OpenForms().OfType(Of Frm_Accounts_Client_Receipt_Voucher_995).Any) Then
                    LocalizedMsgBox("Please Close the Client Receipt Voucher First", MsgBoxStyle.Information, "") : Exit Sub
                End If
                If CB_Source.Text = "" And Frm_Main.Sales_Source_Mandatory = "1" Then
                    LocalizedMsgBox("Sales Source is mandatory!") : Exit Sub
                End If
                B_Cash.Visible = False : B_Visa.Visible = False : B_Credit_Order.Visible = False

                Payment_Type = "CREDIT ORDER"
                Payment_Method = "LAYAWAY / ON ACCOUNT / MIXED PAYMENT"
                Save_Invoice()
                If Not Transaction_Failed = "1" Then
                    If Frm_Main.Barcode_Exchange.Trim = "1" Then
                        If LocalizedMsgBox("Do you want to print an Exchange Barcode?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Press Yes to Print !") = MsgBoxResult.Yes Then
                            Print_Return_Barcodes()
                        End If
                    End If

                    If CB_Gold_Purchase.Checked = True Then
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
    ''' <summary>
    ''' A description starting with the valuation prefix reopens that appraisal. The rest of the
    ''' text, with the prefix removed, becomes A_ID. Any other description stores the appraised
    ''' price on the selected line and prints its certificate.
    ''' </summary>
    Private Sub B_Print_Certificate_Click(sender As Object, e As EventArgs) Handles B_Print_Certificate.Click

        If T_Description.Text.StartsWith("Valuation - Ref#") Then
            If (Application.OpenForms().OfType(Of Frm_Operations_Appraisal).Any) Then
                LocalizedMsgBox("Please Close the Appraisal / Valuation form first", MsgBoxStyle.Information, "") : Exit Sub
            End If
            Frm_Operations_Appraisal.A_ID = T_Description.Text.Replace("Valuation - Ref#", "")
            Frm_Operations_Appraisal.Receiver = "revisit"
            Frm_Operations_Appraisal.Show()
        Else
            ' The appraised price is saved before Print_Certificate runs, so the printed
            ' certificate can read it from the row.
            sql = " Update Order_Details set  Appraisal_Price=@Appraisal_Price
                   where ID= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Appraisal_Price", T_Appraised_Price.Text)
            cmd.Parameters.AddWithValue("@ID", DG_Details.Item("ID", DG_Details.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Print_Certificate()
        End If
    End Sub
End Class
