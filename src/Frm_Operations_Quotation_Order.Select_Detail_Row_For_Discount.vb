' Fills the discount panel and form-level fields from a row of the details grid: the selected row
' when a grid cell's content is clicked, or the first row for consignment. The click handler
' copies the row's IDs, prices, metal weights, item type and VAT into shared fields and text
' boxes. Unless Receiver is "Report", it then shows or hides the split-charge panels.
' Discount_Select_Consignment reads row 0 the same way, writes the current discount and new-price
' text boxes back to Quotation_Details, and reloads the order items.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Quotation_Order
    Inherits System.Windows.Forms.Form


    Sub DG_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Details.CellContentClick
        Try
            ' Selecting the grid's last row leaves the panel unchanged. With no selected row,
            ' SelectedRows(0) throws and the empty Catch swallows it, so only the split-charge
            ' logic below runs.
            If DG_Details.SelectedRows(0).Index <> DG_Details.RowCount - 1 Then
                Dim ID As String = DG_Details.Item("ID", DG_Details.SelectedRows(0).Index).Value.ToString
                P_Discount.Visible = True
                P_Split_Charges.Visible = False
                Stock_Id = DG_Details.Item("stock_ID", DG_Details.SelectedRows(0).Index).Value.ToString
                T_Description.Text = DG_Details.Item("Description", DG_Details.SelectedRows(0).Index).Value.ToString
                Appraisal_Details = DG_Details.Item("Appraisal_Details", DG_Details.SelectedRows(0).Index).Value.ToString
                Appraisal_Remarks = DG_Details.Item("Appraisal_Remarks", DG_Details.SelectedRows(0).Index).Value.ToString
                ' The description panel is shown only when the resolution isn't 1024x768 and the
                ' setting is "1"; otherwise its visibility stays as it was.
                If Frm_Main.Screen_Resolution <> "1024x768" Then
                    If Frm_Main.Allow_Sales_Description_Update.Trim = "1" Then
                        P_Description.Visible = True
                    End If
                End If

                Inventory_Type = DG_Details.Item("Inventory_Type", DG_Details.SelectedRows(0).Index).Value.ToString
                Total_Price = DG_Details.Item("TOTAL_PRICE", DG_Details.SelectedRows(0).Index).Value.ToString

                T_New_Price.Text = DG_Details.Item("Final_Price", DG_Details.SelectedRows(0).Index).Value.ToString
                ' If Appraisal_Price can't be read, for example when that column is absent, the
                ' appraised price falls back to the final price loaded just above.
                Try
                    T_Appraised_Price.Text = DG_Details.Item("Appraisal_Price", DG_Details.SelectedRows(0).Index).Value.ToString
                Catch
                    T_Appraised_Price.Text = T_New_Price.Text
                End Try
                T_Item_Discount.Text = DG_Details.Item("Item_Discount", DG_Details.SelectedRows(0).Index).Value.ToString
                Gold_Weight = DG_Details.Item("Weight_Gold", DG_Details.SelectedRows(0).Index).Value.ToString
                Silver_Weight = DG_Details.Item("Weight_Silver", DG_Details.SelectedRows(0).Index).Value.ToString
                Platinum_Weight = DG_Details.Item("Weight_Platinum", DG_Details.SelectedRows(0).Index).Value.ToString
                Item_Type = DG_Details.Item("Item_Type", DG_Details.SelectedRows(0).Index).Value.ToString
                VAT_Percentage = DG_Details.Item("VAT_Percentage", DG_Details.SelectedRows(0).Index).Value.ToString

                T_Price_TTC.Clear()
                ' The VAT read from the row is overridden with "0" while sales tax is stopped.
                If CB_Stop_Sales_TAX.Checked = True Then
                    VAT_Percentage = "0"
                End If
            End If

        Catch
        End Try

        ' Runs whether or not the row copy above succeeded.
        If Receiver <> "Report" Then
            If Frm_Main.Bill_Item.Trim = "1" Then
            Else
            End If

            If CB_Split_Charges.Checked = True Then
                P_Split_Charges.Visible = True
                P_Split_Item_Discount.Visible = True

                ' This guard keeps the money price read from throwing when nothing is selected.
                If DG_Details.SelectedRows.Count > 0 Then
                    T_New_Money_Price.Text = DG_Details.Item("Money_Selling_Price", DG_Details.SelectedRows(0).Index).Value.ToString
                End If

            Else
                P_Split_Item_Discount.Visible = False
                P_Split_Charges.Visible = False
            End If
        End If

    End Sub


    ''' <summary>
    ''' Always uses row 0, whatever is selected, and has no Try, so an empty grid throws here.
    ''' Unlike the click handler, it reads neither the discount nor the final price from the row.
    ''' The update therefore saves whatever T_Item_Discount and T_New_Price currently hold.
    ''' </summary>
    Sub Discount_Select_Consignment()
        Dim ID As String = DG_Details.Item("ID", 0).Value.ToString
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


        sql = " Update Quotation_Details set item_discount =@Item_Discount," & vbCrLf & _
              "            final_price=@Final_Price,Modified_By=@Modified_By" & vbCrLf & _
              "            where ID= @ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Item_Discount", T_Item_Discount.Text)
        cmd.Parameters.AddWithValue("@Final_Price", T_New_Price.Text)
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@ID", DG_Details.Item("ID", 0).Value.ToString)
        ' Finally closes the shared connection even if the update throws. The exception still
        ' propagates, so Load_Order_Items is skipped in that case.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        ' Reloads the items so the grid shows the saved discount and price.
        Load_Order_Items()

    End Sub

End Class
