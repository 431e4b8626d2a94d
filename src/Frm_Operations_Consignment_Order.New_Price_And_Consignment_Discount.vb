' Lets the user pick a line in the details grid and load its stock, price, discount, metal weights
' and VAT into the discount panel for editing. It also saves a consignment discount and final
' price for the first grid row. Both routines read the grid by fixed column index, so the column
' order must match these indexes. They fill form-level fields such as Stock_Id, Total_Price and
' the weights. After the save, the order items are reloaded so the grid shows the stored values.
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports Seagull.BarTender.Print
Imports DevExpress.Utils.Frames

Partial Public Class Frm_Operations_Consignment_Order
    Inherits System.Windows.Forms.Form

#Region "Assign new price list view"

        Public Sub DG_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Details.CellContentClick
            Try
            ' Clicking the last grid row loads nothing. With no selected row, SelectedRows(0)
            ' throws and the Catch hides the discount panel.
            If DG_Details.SelectedRows(0).Index <> DG_Details.RowCount - 1 Then

                Dim d As String = DG_Details.Item(1, DG_Details.SelectedRows(0).Index).Value.ToString
                P_Discount.Visible = True
                Stock_Id = DG_Details.Item(2, DG_Details.SelectedRows(0).Index).Value.ToString
                T_Description.Text = DG_Details.Item(4, DG_Details.SelectedRows(0).Index).Value.ToString
                ' The description panel appears only when the screen is not 1024x768 and the
                ' description-update flag is "1".
                If Frm_Main.Screen_Resolution <> "1024x768" Then
                    If Frm_Main.Allow_Sales_Description_Update.Trim = "1" Then
                        P_Description.Visible = True
                    End If
                End If
                Inventory_Type = DG_Details.Item(12, DG_Details.SelectedRows(0).Index).Value.ToString
                Total_Price = DG_Details.Item(7, DG_Details.SelectedRows(0).Index).Value.ToString
                T_New_Price.Text = DG_Details.Item(9, DG_Details.SelectedRows(0).Index).Value.ToString
                T_Item_Discount.Text = DG_Details.Item(8, DG_Details.SelectedRows(0).Index).Value.ToString
                Gold_Weight = DG_Details.Item(13, DG_Details.SelectedRows(0).Index).Value.ToString
                Silver_Weight = DG_Details.Item(14, DG_Details.SelectedRows(0).Index).Value.ToString
                Platinum_Weight = DG_Details.Item(31, DG_Details.SelectedRows(0).Index).Value.ToString
                Item_Type = DG_Details.Item(19, DG_Details.SelectedRows(0).Index).Value.ToString
                VAT_Percentage = DG_Details.Item(32, DG_Details.SelectedRows(0).Index).Value.ToString
                ' Clearing the TTC price keeps a value from a previously clicked row from showing.
                T_Price_TTC.Clear()
            End If
        Catch ex As Exception
            ' If something goes wrong 
            P_Discount.Visible = False
            MessageBox.Show(ex.Message)
            ' Leaving here stops the split-charges block from reading the grid after a failure.
            Exit Sub
        End Try
        If CB_Split_Charges.Checked = True Then
            P_Split_Item_Discount.Visible = True
            ' Convert.ToString turns an empty cell into empty text rather than throwing.
            T_New_Money_Price.Text = Convert.ToString(DG_Details.Item(29, DG_Details.SelectedRows(0).Index).Value)
        Else
            P_Split_Item_Discount.Visible = False
        End If
    End Sub
#End Region

#Region "Select Consignment Discount"
    ''' <summary>
    ''' Always works on row 0 of the grid, whatever row is selected.
    ''' </summary>
    Sub Discount_Select_Consignment()
        Dim product As String = DG_Details.Item(1, 0).Value.ToString
        Stock_Id = DG_Details.Item(2, 0).Value.ToString
        T_Description.Text = DG_Details.Item(4, 0).Value.ToString
        P_Description.Visible = True
        Inventory_Type = DG_Details.Item(12, 0).Value.ToString
        Total_Price = DG_Details.Item(7, 0).Value.ToString
        T_New_Price.Text = DG_Details.Item(9, 0).Value.ToString
        Gold_Weight = DG_Details.Item(13, 0).Value.ToString
        Silver_Weight = DG_Details.Item(14, 0).Value.ToString
        Platinum_Weight = DG_Details.Item(31, 0).Value.ToString
        Item_Type = DG_Details.Item(19, 0).Value.ToString
        Check_Trigger = "1"
        ' Final_Price replaces the value just loaded from column 9, so the saved final price comes
        ' from Final_Price.
        T_New_Price.Text = Final_Price

        sql = " Update Consignment_Details set item_discount =@item_discount,
            final_price=@final_price,Modified_By=@modified_by
            where ID= @id"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@item_discount", T_Item_Discount.Text)
        cmd.Parameters.AddWithValue("@final_price", T_New_Price.Text)
        cmd.Parameters.AddWithValue("@modified_by", Frm_Login.T_USER.Text.ToUpper)
        ' The row ID is read from column 1 of row 0.
        cmd.Parameters.AddWithValue("@id", DG_Details.Item(1, 0).Value.ToString())
        Try
            con.Open()
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Load_Order_Items()
    End Sub

#End Region

End Class
