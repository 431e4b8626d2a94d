' Reacts to warehouse, stock-type and gold-amount changes on the receipt voucher form. Picking a
' warehouse reads its default rate and currency label through the shared sql, cmd, adp and con
' fields, then sets the exchange-rate and currency controls.
Imports System.Data.SqlClient
Partial Public Class Frm_Accounts_Client_Receipt_Voucher_995
    Inherits System.Windows.Forms.Form

    Private Sub T_Amount_LBP_TextChanged(sender As Object, e As EventArgs) Handles T_Amount_LBP.TextChanged

    End Sub

    Private Sub CB_Warehouse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse.SelectedIndexChanged
        ' Skips the lookup while the combo box has no DisplayMember set.
        If CB_Warehouse.DisplayMember <> "" Then
            sql = " select Default_Rate,Currency_Label FROM Setup_warehouses Where Delete_Flag='0' and Warehouse=@Warehouse  "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            ' Uses the first matching row, so a warehouse with no undeleted row makes Rows(0)
            ' throw.
            Default_Rate = dt.Rows(0)("Default_Rate").ToString
            Currency_Label = dt.Rows(0)("Currency_Label").ToString
            ' A warehouse rate other than 1 replaces the main form's buy rate and locks USD entry.
            ' A rate of 1 restores both.
            If Default_Rate <> 1 Then
                T_Exchange_Rate.Text = Default_Rate
                L_Secondary_Currency.Text = Currency_Label
                L_Main_Currency.Enabled = False
                T_AMOUNT_usd.Enabled = False
            Else
                L_Secondary_Currency.Text = Frm_Main.Secondary_Currency_Label
                T_Exchange_Rate.Text = Frm_Main.LBP_RATE_Buy
                L_Main_Currency.Enabled = True
                T_AMOUNT_usd.Enabled = True
            End If

        End If
    End Sub

    Private Sub T_Amount_Gold_TextChanged(sender As Object, e As EventArgs) Handles T_Amount_Gold.TextChanged

    End Sub

    ''' <summary>
    ''' Stock type and gold amount changes both rerun trigger_Gold_Cal.
    ''' </summary>
    Private Sub CB_Stock_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type.SelectedIndexChanged
        trigger_Gold_Cal()
    End Sub

    Private Sub T_G_AMOUNT_TextChanged(sender As Object, e As EventArgs) Handles T_G_AMOUNT.TextChanged
        trigger_Gold_Cal()
    End Sub

End Class
