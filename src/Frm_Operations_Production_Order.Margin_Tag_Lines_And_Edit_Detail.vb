' Recomputes a product's cost, selling price, gold-fund weight and total money from the form's
' running material totals and the configured margin mode, and copies values into the label lines
' T_Line1 to T_Line3. For editing a production detail line, the selected grid row is soft-deleted,
' Edit_Order is called once or once per unit of quantity, and the matching Gold, Stones or Others
' entry form is filled from fixed grid column positions plus a supplier lookup, then shown. The
' Back button puts the Summary tab back, calls Update_PO_Details and Load_Pending_Products, and
' then clears the per-product state. Every handler reuses the shared sql, cmd, adp and con fields,
' opening the connection for one query and closing it again.
Imports System.Data.SqlClient
Imports System.Net.Mime.MediaTypeNames
Imports System.Security.Cryptography
Imports Seagull.BarTender.Print

Partial Public Class Frm_Operations_Production_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each edit of the margin recalculates every derived price on the form. The material totals
    ''' and the metal rates are read from fields, not from the screen, so those fields must already
    ''' be current when the margin text changes.
    ''' </summary>
    Private Sub T_P_Margin_Profit_TextChanged(sender As Object, e As EventArgs) Handles T_P_Margin_Profit.TextChanged
        ' The cost is left alone when the fixed cost box is ticked, so a price typed by hand
        ' survives margin edits. Multiplication comes before subtraction, so
        ' Extra_Gold_Loss_Revenue times the real 18K buying rate is taken off the total, and the
        ' gold weight priced at that same rate is then added.
        If Not CB_Fixed_Cost_Price.Checked Then
            T_P_Total_Cost.Text = Math.Round(CDbl(Total_Cost_Stone) + CDbl(Total_Cost_Other) + CDbl(Total_Cost_Gold) - (Extra_Gold_Loss_Revenue) * Gold_Buying_18K_Real + (Total_Gold * Gold_Buying_18K_Real) + Total_Silver * Frm_Main.Silver_925_Buying + Total_Platinum * Frm_Main.Platinum_Buying, 2)
        End If
        If Not CB_Fixed_Selling_Price.Checked Then
            ' The selling base uses the 18K selling rate and has no extra-loss term. The margin
            ' text is converted to a number implicitly, so it must parse as a number.
            T_P_Selling_Price.Text = Math.Round(CDbl(Total_Selling_Stone) + CDbl(Total_Selling_Other) + CDbl(Total_Selling_Gold) + Total_Gold * Gold_Selling_18K + Total_Silver * Frm_Main.Silver_925_Selling + Total_Platinum * Frm_Main.Platinum_Selling, 2)
            If T_P_Margin_Profit.Text <> "" Then
                ' Assigning T_P_Selling_Price.Text raises its TextChanged event, which copies the
                ' value into T_Line2. The label therefore shows the unmargined base for a moment
                ' and then ends with the margined price.
                If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                    ' In Multiplier mode the margin scales the base, so a base of 1000 with a
                    ' margin of 1.5 gives 1500.
                    T_P_Selling_Price.Text = Math.Round(T_P_Selling_Price.Text * T_P_Margin_Profit.Text, 2)
                ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
                    ' In Percentage mode the margin is added as a percent, so a base of 1000 with
                    ' a margin of 20 gives 1000 + 1000 × 0.01 × 20 = 1200. Because the other
                    ' operand is numeric, the text is converted and added as a number.
                    T_P_Selling_Price.Text = Math.Round(T_P_Selling_Price.Text + T_P_Selling_Price.Text * 0.01 * T_P_Margin_Profit.Text, 2)
                End If
            End If
        End If

        ' Converts the 18K gold weight, taken as 750 parts per thousand, into the fineness of the
        ' gold fund. For example, 10 g with fund type "999" becomes 10 × 750 / 999 = 7.508 g. Type
        ' "750" leaves the weight unchanged, and any other setting uses 995. The result is rounded
        ' to 3 decimals.
        If Frm_Main.Main_Gold_Fund_Type = "750" Then
            T_Total_Gold_995.Text = Math.Round(Total_Gold * 750 / 750, 3)
        ElseIf Frm_Main.Main_Gold_Fund_Type = "999" Then
            T_Total_Gold_995.Text = Math.Round(Total_Gold * 750 / 999, 3)
        Else
            T_Total_Gold_995.Text = Math.Round(Total_Gold * 750 / 995, 3)
        End If
        ' Total money leaves out the gold-at-18K-selling term that the selling price includes, and
        ' it is recalculated even when the selling price is fixed. The margin is then applied in
        ' the same two modes.
        T_Total_Money.Text = Math.Round(CDbl(Total_Selling_Stone) + CDbl(Total_Selling_Other) + CDbl(Total_Selling_Gold) + Total_Silver * Frm_Main.Silver_925_Selling + Total_Platinum * Frm_Main.Platinum_Selling, 2)
        If T_P_Margin_Profit.Text <> "" Then
            If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                T_Total_Money.Text = Math.Round(T_Total_Money.Text * T_P_Margin_Profit.Text, 2)
            ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
                T_Total_Money.Text = Math.Round(T_Total_Money.Text + T_Total_Money.Text * 0.01 * T_P_Margin_Profit.Text, 2)
            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If T_Total_18K.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Total Weight is mandatory")
            Exit Sub
        End If
        sql = "Select Stock_Type From Production_Details where PO_ID=@PO_ID
                and delete_Flag ='0' and ( type= 'Gold/Silver/Platinum' or type= 'Gold/Silver' or Type='Gold' or Type='Silver' or Type='Platinum')
                         order by ID Asc "

        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt_Stock_Type As New DataTable
        ' Finally closes the shared connection even when the query throws, so later handlers can
        ' open it again.
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Stock_Type)
        Finally
            con.Close()
        End Try
        T_Line3.Text = "Wt:" + T_Total_18K.Text + " " + dt_Stock_Type.Rows(0).ItemArray(0)
    End Sub

    ''' <summary>
    ''' The split-charges panel is shown only while the box is ticked.
    ''' </summary>
    Private Sub CB_Split_Charges_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Split_Charges.CheckedChanged
        If CB_Split_Charges.Checked Then
            P_Split_Charges.Visible = True
        Else
            P_Split_Charges.Visible = False
        End If
    End Sub

    Private Sub CB_Fixed_Cost_Price_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Fixed_Cost_Price.CheckedChanged

    End Sub

    Private Sub TP_Details_Click(sender As Object, e As EventArgs) Handles TP_Details.Click

    End Sub

    Private Sub T_P_Selling_Price_TextChanged(sender As Object, e As EventArgs) Handles T_P_Selling_Price.TextChanged

        T_Line2.Text = T_P_Selling_Price.Text
    End Sub

    ''' <summary>
    ''' Remembers the selected status row in Row_Num and sets the online checkbox from column 2,
    ''' where "1" means ticked. The row comes from SelectedRows rather than from the clicked cell,
    ''' so a row must be selected.
    ''' </summary>
    Private Sub DG_Status_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Status.CellContentClick

        CB_Status_Online.Visible = True
        Row_Num = DG_Status.SelectedRows.Item(0).Index
        If DG_Status.Item(2, DG_Status.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
            CB_Status_Online.Checked = True
        Else
            CB_Status_Online.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Returns from the product view to the summary. TP_Summary is added back to the tab control
    ''' before it is shown and selected.
    ''' </summary>
    Private Sub B_Back_Click(sender As Object, e As EventArgs) Handles B_Back.Click
        P_Product.Visible = False
        B_Save.Visible = True
        B_Create_Product.Visible = True
        TC_Production.Controls.Add(TP_Summary)
        TP_Summary.Show()
        ' Before Update_PO_Details is called, the status drops to "Pending" unless the product was
        ' finished. The flags and the label lines are cleared only afterwards.
        If Finish_Flag <> "1" Then
            CB_Product_Status.Text = "Pending"
        End If
        Revoke_Flag = ""
        Update_PO_Details()
        Load_Pending_Products()
        ' Removing the details tab hides it until it is added again.
        TC_Production.Controls.Remove(TP_Details)
        TC_Production.SelectTab(TP_Summary)
        C_ID = ""
        Finish_Flag = ""
        T_Client_Name.Text = "Select Client"
        CB_Category.Text = ""
        T_Line1.Clear()
        T_Line2.Clear()
        T_Line3.Clear()
        T_Line4.Clear()
        T_Line5.Clear()
        T_Line6.Clear()
        PO_ID = ""
        T_P_Margin_Profit.Clear()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Frm_Operations_Production_Dashboard.Show()
    End Sub

    Private Sub RB_Total_Balance_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Total_Balance.CheckedChanged

    End Sub

    Private Sub T_Ref_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Ref_Number.TextChanged

        T_Line1.Text = Prefix + T_Ref_Number.Text
    End Sub

    ''' <summary>
    ''' Edits a detail line by soft-deleting the selected row and reopening its entry form already
    ''' filled with that row's values. Nothing happens when the grid has exactly one row.
    ''' </summary>
    Private Sub B_Delete_Update_Click(sender As Object, e As EventArgs) Handles B_Delete_Update.Click
        If DG_Product_Details.RowCount = "1" Then Exit Sub
        Dim reply = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Edit this record ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Edit !")
        If reply = MsgBoxResult.Yes Then
            ' The button is hidden right after confirmation so the same row cannot be flagged
            ' twice.
            B_Delete_Update.Visible = False
            ' The row is only flagged as deleted and given a date. Queries such as Button1's
            ' filter on Delete_Flag = '0', so the line stops counting toward the order. The row ID
            ' comes from column 1 of the selected row.
            sql = "Update Production_Details set Delete_Flag='1', Delete_Date=@Delete_Date where id = @ID "

            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", DG_Product_Details.Item(1, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString)
            cmd.Parameters.AddWithValue("@Delete_Date", Now())
            Try
                con.Open()
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            ' Edit_Order runs once unless multiple-quantity handling is on ("1") and the quantity
            ' is other than 1 or blank. In that case T_QTY must hold a whole number, and
            ' Edit_Order runs that many times, at least once, e.g. 3 times for a quantity of 3.
            If (T_QTY.Text = "1") Or (T_QTY.Text = "") Or (Frm_Main.Production_Multiple_QTY_Handling <> "1") Then
                Edit_Order()
            Else
                Dim t As Integer = 0
                Do
                    Edit_Order()
                    t = t + 1
                Loop Until t >= CInt(T_QTY.Text)
            End If
            ' The row count is checked again after Edit_Order. If only one row is left, no entry
            ' form is opened, although the deletion has already been saved.
            If DG_Product_Details.RowCount = "1" Then Exit Sub
            ' The grid columns are read by fixed position, and the positions differ for each
            ' material type. They must match the column layout of the grid currently loaded for
            ' that type. For gold, the supplier ID is in column 19, the status in 22 and the
            ' reference in 23.
            If RB_Gold.Checked Then
                Dim temp_weight As String = DG_Product_Details.Item(4, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                temp_weight = DG_Product_Details.Item(6, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Gold.Type = DG_Product_Details.Item(2, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Gold.L_Type.Text = "Type: " + DG_Product_Details.Item(2, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Gold.PO_ID = T_PO_Number.Text
                Frm_Operations_Production_Gold.CB_Stock_Type.Text = DG_Product_Details.Item(3, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Gold.T_Weight.Text = DG_Product_Details.Item(4, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Gold.T_Loss.Text = DG_Product_Details.Item(5, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Gold.T_Weight_After.Text = DG_Product_Details.Item(6, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Gold.T_Weight_Gold_After.Text = DG_Product_Details.Item(7, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Gold.T_Weight_Before.Text = DG_Product_Details.Item(21, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Gold.CB_Status.Text = DG_Product_Details.Item(22, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Gold.T_Ref_Number.Text = DG_Product_Details.Item(23, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Gold.T_Labor_Cost_Price_Usd.Text = DG_Product_Details.Item(10, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Gold.T_Labor_Cost_Price_Usd_Fixed.Text = DG_Product_Details.Item(11, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Gold.T_Labor_Selling_Price_Usd.Text = DG_Product_Details.Item(12, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Gold.T_Labor_Selling_Price_Usd_Fixed.Text = DG_Product_Details.Item(13, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Gold.CB_COLOR.Text = DG_Product_Details.Item(14, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Gold.T_Size.Text = DG_Product_Details.Item(15, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Gold.S_ID = DG_Product_Details.Item(19, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                ' Marks the gold form as opened for an edit rather than for a new line.
                Frm_Operations_Production_Gold.Edited = "1"
                ' Looks up the supplier's name and production loss/benefit setting through
                ' DG_Temp. The first row is read directly, so the supplier ID must exist.
                sql = "Select Name,Production_Loss_Benefit from Suppliers where id = @ID"

                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", DG_Product_Details.Item(19, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt_Supplier As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Supplier)
                con.Close()
                DG_Temp.DataSource = dt_Supplier
                Frm_Operations_Production_Gold.T_Supplier_Name.Text = DG_Temp.Item(0, 0).Value.ToString
                Frm_Operations_Production_Gold.Prod_Loss_Benefit = DG_Temp.Item(1, 0).Value.ToString.Trim
                Frm_Operations_Production_Gold.L_ATTENTION.Visible = True
                Frm_Operations_Production_Gold.Show()
                ' The options panel is hidden once the entry form is shown.
                P_Detail_Options.Visible = False
            ElseIf RB_Stones.Checked Then
                ' For stones, the supplier ID is in column 29, the certificate fields are in 20 to
                ' 23, the status in 33 and the reference in 34.
                Frm_Operations_Production_Stones.Type = DG_Product_Details.Item(2, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.L_Type.Text = "Type: " + DG_Product_Details.Item(2, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.PO_ID = T_PO_Number.Text
                Frm_Operations_Production_Stones.T_Carat.Text = DG_Product_Details.Item(3, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.CB_Cut.Text = DG_Product_Details.Item(4, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.CB_Clarity.Text = DG_Product_Details.Item(5, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.CB_Color.Text = DG_Product_Details.Item(6, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                ' CB_Stone_Name is assigned again further down from column 24, and that later
                ' value is the one that stays.
                Frm_Operations_Production_Stones.CB_Stone_Name.Text = DG_Product_Details.Item(7, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Stone_Size.Text = DG_Product_Details.Item(8, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Stone_Count.Text = DG_Product_Details.Item(9, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Purchase_Price_Carat.Text = DG_Product_Details.Item(10, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Purchase_Discount.Text = DG_Product_Details.Item(11, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Total_Cost_Price_CT.Text = DG_Product_Details.Item(14, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Selling_Price_Carat.Text = DG_Product_Details.Item(15, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Selling_Discount.Text = DG_Product_Details.Item(16, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Total_Selling_Price_CT.Text = DG_Product_Details.Item(19, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.S_ID = DG_Product_Details.Item(29, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString

                sql = "Select Name from Suppliers where id = @ID"

                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", DG_Product_Details.Item(29, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt_Supplier As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Supplier)
                con.Close()
                DG_Temp.DataSource = dt_Supplier
                Frm_Operations_Production_Stones.T_Supplier_Name.Text = DG_Temp.Item(0, 0).Value.ToString


                ' A certificate flag of "1", after trimming, ticks the certificate box, and any
                ' other value clears it.
                If DG_Product_Details.Item(20, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString.Trim = "1" Then
                    Frm_Operations_Production_Stones.CB_Certificate.Checked = True
                Else
                    Frm_Operations_Production_Stones.CB_Certificate.Checked = False
                End If

                Frm_Operations_Production_Stones.CB_Certificate_Type.Text = DG_Product_Details.Item(21, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Certificate_Number.Text = DG_Product_Details.Item(22, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Cachette_Number.Text = DG_Product_Details.Item(23, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.CB_Stone_Name.Text = DG_Product_Details.Item(24, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.CB_Status.Text = DG_Product_Details.Item(33, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Ref_Number.Text = DG_Product_Details.Item(34, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Stones.L_ATTENTION.Visible = True
                Frm_Operations_Production_Stones.Show()
                P_Detail_Options.Visible = False
            ElseIf RB_Other.Checked Then
                ' For other items, the supplier ID is in column 10 and the status in column 12.
                ' Only the supplier name is looked up for these.
                Frm_Operations_Production_Others.Type = DG_Product_Details.Item(2, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Others.L_Type.Text = "Type: " + DG_Product_Details.Item(2, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Others.T_Description.Text = DG_Product_Details.Item(3, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Others.T_Cost_Charge.Text = DG_Product_Details.Item(4, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Others.T_Selling_Charge.Text = DG_Product_Details.Item(5, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Others.T_Weight_Before.Text = DG_Product_Details.Item(6, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Others.T_Weight_After.Text = DG_Product_Details.Item(7, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Others.S_ID = DG_Product_Details.Item(10, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString
                Frm_Operations_Production_Others.PO_ID = T_PO_Number.Text

                sql = "Select Name from Suppliers where id = @ID"

                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", DG_Product_Details.Item(10, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt_Supplier As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Supplier)
                con.Close()
                DG_Temp.DataSource = dt_Supplier
                ' The first row of the supplier query is read directly, so the supplier ID in
                ' column 10 must exist.
                Frm_Operations_Production_Others.T_Supplier.Text = DG_Temp.Item(0, 0).Value.ToString

                Frm_Operations_Production_Others.CB_Status.Text = DG_Product_Details.Item(12, DG_Product_Details.SelectedRows.Item(0).Index).Value.ToString

                Frm_Operations_Production_Others.Show()
                P_Detail_Options.Visible = False
            End If

        End If
    End Sub

End Class
