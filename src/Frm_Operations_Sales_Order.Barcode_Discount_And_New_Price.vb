' Handles the discount and new-price editing for sales order lines, plus label printing for a
' stone stock item. Clicking a row in DG_Details loads that line's stock id, prices, weights and
' VAT into form fields. T_Item_Discount and T_New_Price then recompute each other through their
' TextChanged handlers. The string flags Check_Stop_Discount and Check_Trigger, set in the
' KeyPress handlers, decide which direction runs. Print_Barcode rewrites the Z_Barcode row for the
' current counter from the Stock_Id inventory row, then shows and hides PrintJobStatusMonitor.
Imports DevExpress.XtraBars
Imports Seagull.BarTender.Print
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    Public Sub Print_Barcode()
        Dim Item_Price, Carat, Description As String
        ' Values are read back from DG_Temp by column index 0, 1 and 2, so this select list's
        ' order decides what goes into Carat, Description and Item_Price.
        sql = " Select Carat,Stones_Qty,Selling_Price_Carat_After_Discount from Stones_Inventory where id=@Stock_Id "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Stock_Id", If(Stock_Id, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' If no inventory row matches Stock_Id, the Item(…, 0) reads below throw, and nothing in
        ' this method catches it.
        DG_Temp.DataSource = dt
        Item_Price = Frm_Main.Main_Currency_Label & DG_Temp.Item(2, 0).Value.ToString
        Carat = DG_Temp.Item(0, 0).Value.ToString
        Description = DG_Temp.Item(1, 0).Value.ToString
        Try
            ' Removing this counter's earlier rows before the insert leaves one label row per
            ' counter. A failed delete is ignored after closing the connection.
            sql = " delete Z_Barcode where Counter=@Counter "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch
            con.Close()
        End Try
        sql = "insert into Z_Barcode (Counter, Barcode,Price,Weight_Diamond,Description) values (@Counter,@Barcode,@Price,@Weight_Diamond,@Description)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        cmd.Parameters.AddWithValue("@Barcode", If(Barcode, ""))
        cmd.Parameters.AddWithValue("@Price", Item_Price)
        ' The weight is stored with a suffix, so a carat value of 1.25 is saved as "1.25(ct)".
        cmd.Parameters.AddWithValue("@Weight_Diamond", Carat & "(ct)")
        cmd.Parameters.AddWithValue("@Description", Description)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Receiver is assigned before Show, so it is already set when the monitor form opens.
        PrintJobStatusMonitor.Receiver = "Stone"
        PrintJobStatusMonitor.Show()
        PrintJobStatusMonitor.Hide()
    End Sub

    Private Sub T_Item_Discount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Item_Discount.KeyPress
        ' Backspace skips all checks. Only digits and '.' (46) reach the range test.
        If e.KeyChar <> ChrW(Keys.Back) Then
            If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 _
       Or Asc(e.KeyChar) = 46 Then
                Dim Discount_Value As Double
                ' A "0" is prepended so an empty box or a leading dot still parses, and the key is
                ' appended at the end of the text. For example, "9" plus "5" gives "095", which is
                ' 95 and allowed, while "10" plus "1" gives 101 and is rejected.
                If Double.TryParse("0" & T_Item_Discount.Text & e.KeyChar.ToString, Discount_Value) AndAlso Discount_Value <= 100 Then
                    e.Handled = False
                    ' Clearing both flags lets the discount box drive the price and stops the
                    ' price handler from writing back into the discount.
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

    Private Sub T_Item_Discount_TextChanged(sender As Object, e As EventArgs) Handles T_Item_Discount.TextChanged
        Try

            If Check_Stop_Discount <> "1" Then
                Check_Stop_Discount = "0"
                ' New price = total − total × 0.01 × discount. For example, a total of 200 with a
                ' 15 discount gives 200 − 30 = 170. Text that cannot convert, such as "." alone,
                ' falls to the Catch, which copies T_Total instead.
                T_New_Price.Text = CDbl(Total_Price) - CDbl(Total_Price) * 0.01 * T_Item_Discount.Text
            End If

        Catch
            T_New_Price.Text = T_Total.Text
        End Try

    End Sub

    Private Sub T_New_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_New_Price.KeyPress
        ' Digits, backspace (8), '-' (45) and '.' (46) pass this test, but '-' is swallowed
        ' further down.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 45 _
       Or Asc(e.KeyChar) = 46 Then
            ' Typing here sets this flag, so rewriting the discount box will not recompute the
            ' price and feed back into this box.
            Check_Stop_Discount = "1"
            ' After a '.', Check_Trigger is "0", so a partial value like "12." does not recompute
            ' the discount until the next digit.
            If Asc(e.KeyChar) = 46 Then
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

    Public Sub T_New_Price_TextChanged(sender As Object, e As EventArgs) Handles T_New_Price.TextChanged
        Try

            If Check_Trigger = "1" Then
                ' Discount = (total − new) ÷ (0.01 × total), rounded to 2 places. For example, a
                ' total of 200 and a new price of 170 give 30 ÷ 2 = 15. Any conversion failure
                ' sets the discount to "0".
                T_Item_Discount.Text = Math.Round((CDbl(Total_Price) - CDbl(T_New_Price.Text)) / (0.01 * CDbl(Total_Price)), 2)
            End If

        Catch
            T_Item_Discount.Text = "0"
        End Try
    End Sub

    Public Sub DG_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Details.CellContentClick
        Dim ID As String
        Try
            ' The grid's last row is never loaded here. An empty selection or a missing column
            ' throws, and the empty Catch keeps the previous field values.
            If DG_Details.SelectedRows(0).Index <> DG_Details.RowCount - 1 Then
                ID = DG_Details.Item("ID", DG_Details.SelectedRows(0).Index).Value.ToString
                P_Discount.Visible = True
                P_Split_Charges.Visible = False
                Stock_Id = DG_Details.Item("stock_ID", DG_Details.SelectedRows(0).Index).Value.ToString
                T_Description.Text = DG_Details.Item("Description", DG_Details.SelectedRows(0).Index).Value.ToString
                Appraisal_Details = DG_Details.Item("Appraisal_Details", DG_Details.SelectedRows(0).Index).Value.ToString
                Appraisal_Remarks = DG_Details.Item("Appraisal_Remarks", DG_Details.SelectedRows(0).Index).Value.ToString
                If Frm_Main.Screen_Resolution <> "1024x768" Then
                    If Frm_Main.Allow_Sales_Description_Update.Trim = "1" Then
                        P_Description.Visible = True
                    End If
                End If
                Inventory_Type = DG_Details.Item("Inventory_Type", DG_Details.SelectedRows(0).Index).Value.ToString
                Total_Price = DG_Details.Item("TOTAL_PRICE", DG_Details.SelectedRows(0).Index).Value.ToString
                ' Assigning this text fires T_New_Price_TextChanged, which recomputes the discount
                ' only if Check_Trigger is currently "1".
                T_New_Price.Text = DG_Details.Item("Final_Price", DG_Details.SelectedRows(0).Index).Value.ToString
                Try
                    T_Appraised_Price.Text = DG_Details.Item("Appraisal_Price", DG_Details.SelectedRows(0).Index).Value.ToString
                Catch
                    T_Appraised_Price.Text = T_New_Price.Text
                End Try
                ' This assignment fires T_Item_Discount_TextChanged, which recomputes the price
                ' from Total_Price unless Check_Stop_Discount is "1".
                T_Item_Discount.Text = DG_Details.Item("Item_Discount", DG_Details.SelectedRows(0).Index).Value.ToString
                Gold_Weight = DG_Details.Item("Weight_Gold", DG_Details.SelectedRows(0).Index).Value.ToString
                Silver_Weight = DG_Details.Item("Weight_Silver", DG_Details.SelectedRows(0).Index).Value.ToString
                Platinum_Weight = DG_Details.Item("Weight_Platinum", DG_Details.SelectedRows(0).Index).Value.ToString
                Item_Type = DG_Details.Item("Item_Type", DG_Details.SelectedRows(0).Index).Value.ToString
                VAT_Percentage = DG_Details.Item("VAT_Percentage", DG_Details.SelectedRows(0).Index).Value.ToString
                T_Price_TTC.Clear()
                ' When sales tax is stopped, the row's VAT is replaced with "0".
                If CB_Stop_Sales_TAX.Checked = True Then
                    VAT_Percentage = "0"
                End If
            End If
        Catch
        End Try
        If Receiver <> "Report" Then
            If Frm_Main.Bill_Item.Trim = "1" Then
                B_BILL_ITEM.Visible = True
            Else
                B_BILL_ITEM.Visible = False
            End If
            If CB_Split_Charges.Checked = True Then
                P_Split_Charges.Visible = True
                P_Split_Item_Discount.Visible = True
                T_New_Money_Price.Text = DG_Details.Item("Money_Selling_Price", DG_Details.SelectedRows(0).Index).Value.ToString
            Else
                P_Split_Item_Discount.Visible = False
                P_Split_Charges.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Always works on the first grid row, whatever row is selected.
    ''' </summary>
    Public Sub Discount_Select_Consignment()
        Dim ID As String
        ID = DG_Details.Item("ID", 0).Value.ToString
        Stock_Id = DG_Details.Item("stock_ID", 0).Value.ToString
        T_Description.Text = DG_Details.Item("Description", 0).Value.ToString
        P_Description.Visible = True
        Inventory_Type = DG_Details.Item("Inventory_Type", 0).Value.ToString
        Total_Price = DG_Details.Item("TOTAL_PRICE", 0).Value.ToString
        Gold_Weight = DG_Details.Item("Weight_Gold", 0).Value.ToString
        Silver_Weight = DG_Details.Item("Weight_Silver", 0).Value.ToString
        Platinum_Weight = DG_Details.Item("Weight_Platinum", 0).Value.ToString
        Item_Type = DG_Details.Item("Item_Type", 0).Value.ToString
        Check_Trigger = "1"
        sql = " Update Order_Details set item_discount =@Item_Discount,
            final_price=@Final_Price,Modified_By=@Modified_By
            where ID= @ID"
        cmd = New SqlCommand(sql, con)
        ' The discount and final price come from the current text boxes, not from row 0's stored
        ' values.
        cmd.Parameters.AddWithValue("@Item_Discount", T_Item_Discount.Text)
        cmd.Parameters.AddWithValue("@Final_Price", T_New_Price.Text)
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@ID", DG_Details.Item("ID", 0).Value.ToString)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' The order items are reloaded, so the grid reflects the updated row.
        Load_Order_Items()
    End Sub
End Class
