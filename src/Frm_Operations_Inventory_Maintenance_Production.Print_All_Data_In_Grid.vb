' Stages every row of the inventory grid as a barcode label and then starts printing. After a
' confirmation, it deletes the Z_Barcode rows for Frm_Main.Counter. For each grid row it then
' loads the cells into the form's controls and fields, recomputes cost and selling prices from
' current metal rates unless they are fixed, builds the label text (metal weights, plus stone
' lines from the item's carats or from grouped Inventory_Stone_Details rows) and inserts one
' Z_Barcode row under the same Counter. The form's controls, the fields Line1–Line10, GoldW and
' Total_Diamond_Weight, and the shared con, cmd, adp and sql carry state from step to step, so
' each row overwrites the previous one. When the loop ends, Barcode_Print_From decides whether a
' print monitor window or an external program is started.
Imports System.Data.SqlClient
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports RestSharp


Partial Public Class Frm_Operations_Inventory_Maintenance_Production
    Inherits Form


    ''' <summary>
    ''' Each row passes through the same controls used for editing a single item, so when the
    ''' handler ends the form shows the last row processed. Every statement opens and closes con on
    ''' its own and nothing runs in a transaction, so rows inserted before a failure stay in
    ''' Z_Barcode.
    ''' </summary>
    Private Sub B_Print_All_Data_In_Grid_Click(sender As Object, e As EventArgs) Handles B_Print_All_Data_In_Grid.Click
        Dim Q As Object = "Are you sure you want to print all Barcode in the grid?"
        Dim h As Object = 276
        Dim u As Object = "Confirm Print !"
        ' Only an explicit No cancels; any other result returned by LocalizedMsgBox continues to
        ' the print run.
        Dim z As Object = Cls_Other_Functions.LocalizedMsgBox(Q, h, u)
        If z = MsgBoxResult.No Then
            Exit Sub
        End If
        Try
            ' Clears the batch keyed by Frm_Main.Counter before refilling it. Any error in the
            ' delete is swallowed and the loop still runs, in which case rows from an earlier run
            ' remain alongside the new ones.
            sql = " delete Z_Barcode Where Counter=@Counter "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch
        Finally
            ' Close also runs in Finally, so con is closed however the Try ends, before the first
            ' Open inside the loop.
            con.Close()
        End Try
        Dim i As Integer = 0
        ' The loop stops at the first new-row placeholder, so only committed grid rows are staged.
        ' An empty grid inserts nothing but still reaches the print dispatch after the loop. i
        ' advances only after the insert at the end of the body.
        Do While i < DG.RowCount AndAlso Not DG.Rows(i).IsNewRow
            Try
                ' A flag column counts as set only when its trimmed text is exactly "1"; "0",
                ' empty and a DBNull cell (whose ToString is empty) all clear the check box. A
                ' cell whose Value is Nothing throws and jumps to the Catch at the end of this
                ' block. The code after that block still runs and inserts a label from whatever
                ' the controls then hold.
                If DG.Item(21, i).Value.ToString.Trim = "1" Then
                    CB_Fixed_Cost_Price.Checked = True
                Else
                    CB_Fixed_Cost_Price.Checked = False
                End If
                If DG.Item(22, i).Value.ToString.Trim = "1" Then
                    CB_Fixed_Selling_Price.Checked = True
                Else
                    CB_Fixed_Selling_Price.Checked = False
                End If
                ' Columns are read by fixed position, so these indexes must match the grid's
                ' column order. Column 6 feeds both the tagged and the plain first-metal weight,
                ' and column 8 feeds both second-metal weights.
                Inv_Id = DG.Item(1, i).Value.ToString
                T_Barcode.Text = DG.Item(2, i).Value.ToString
                T_Description.Text = DG.Item(4, i).Value.ToString
                T_QTY.Text = DG.Item(5, i).Value.ToString
                Qty_old = T_QTY.Text
                CB_Stock_Type.Text = DG.Item(7, i).Value.ToString
                CB_Stock_Type2.Text = DG.Item(9, i).Value.ToString
                T_MD_Carat.Text = DG.Item(10, i).Value.ToString
                T_MD_Stone_Count.Text = DG.Item(11, i).Value.ToString
                T_OD_Carat.Text = DG.Item(12, i).Value.ToString
                T_OD_Stone_Count.Text = DG.Item(13, i).Value.ToString
                T_CS_Carat.Text = DG.Item(14, i).Value.ToString
                T_CS_Stone_Count.Text = DG.Item(15, i).Value.ToString

                T_P_Overall_Cost.Text = DG.Item(16, i).Value.ToString
                T_Tagged_Weight_Gold.Text = DG.Item(6, i).Value.ToString
                T_Tagged_Weight_Gold2.Text = DG.Item(8, i).Value.ToString
                T_Weight_Gold.Text = DG.Item(6, i).Value.ToString
                T_Weight_Gold2.Text = DG.Item(8, i).Value.ToString
                T_P_Total_Cost.Text = DG.Item(17, i).Value.ToString
                T_P_Margin_Profit.Text = DG.Item(18, i).Value.ToString
                T_P_Selling_Price.Text = DG.Item(19, i).Value.ToString
                File_Name = DG.Item(23, i).Value.ToString
                Directory = DG.Item(24, i).Value.ToString
                ' Column 59 decides whether the metal rates below are converted with the LBP
                ' rates. After the loop, the same check box also picks the print monitor's
                ' receiver, using the value from the last row loaded.
                If DG.Item(59, i).Value.ToString.Trim = "1" Then
                    CB_Prices_Secondary_Currency.Checked = True
                Else
                    CB_Prices_Secondary_Currency.Checked = False
                End If
                T_P_Other3.Text = DG.Item(60, i).Value.ToString.Trim
                T_P_Other4.Text = DG.Item(61, i).Value.ToString.Trim
                T_P_Other5.Text = DG.Item(62, i).Value.ToString.Trim
                CB_COLOR.Text = DG.Item(63, i).Value.ToString.Trim
                T_Remarks.Text = DG.Item(64, i).Value.ToString.Trim
                T_Loss.Text = DG.Item(25, i).Value.ToString
                T_Loss2.Text = DG.Item(26, i).Value.ToString
                CB_Prefix1.Text = DG.Item(28, i).Value.ToString
                CB_Prefix2.Text = DG.Item(29, i).Value.ToString
                CB_Prefix3.Text = DG.Item(30, i).Value.ToString
                T_MD_Price_Carat.Text = DG.Item(31, i).Value.ToString
                T_MD_Specs.Text = DG.Item(32, i).Value.ToString
                T_OD_Price_Carat.Text = DG.Item(33, i).Value.ToString
                T_OD_Specs.Text = DG.Item(34, i).Value.ToString
                T_CS_Price_Carat.Text = DG.Item(35, i).Value.ToString
                T_CS_Specs.Text = DG.Item(36, i).Value.ToString
                CB_Warehouse.Text = DG.Item(37, i).Value.ToString
                ' The three equivalent weights stay as strings and are converted with CDbl inside
                ' the price formulas, so a non-numeric value makes those formulas throw.
                Equivalent_18K = DG.Item(38, i).Value.ToString
                Equivalent_Silver = DG.Item(39, i).Value.ToString
                Equivalent_Platinum = DG.Item(40, i).Value.ToString
                T_External_URL.Text = DG.Item(43, i).Value.ToString
                T_External_Ref_Number.Text = DG.Item(44, i).Value.ToString
                T_Size.Text = DG.Item(45, i).Value.ToString
                T_P_Overall_Selling.Text = DG.Item(47, i).Value.ToString
                CB_Collection.Text = DG.Item(48, i).Value.ToString
                T_P_Total_Diamond_Stones.Text = DG.Item(51, i).Value.ToString.Trim
                T_P_Total_Labor.Text = DG.Item(52, i).Value.ToString.Trim
                T_P_Polish.Text = DG.Item(53, i).Value.ToString.Trim
                T_P_Settings.Text = DG.Item(54, i).Value.ToString.Trim
                T_P_Other1.Text = DG.Item(55, i).Value.ToString.Trim
                T_P_Other2.Text = DG.Item(56, i).Value.ToString.Trim
                ' Runs with this row's values already in the controls and before any price is
                ' recomputed.
                Show_QR_Code()
                ' When the fixed-cost flag is clear, the grid's total cost from column 17 is
                ' replaced by a figure rebuilt from the overall cost and the current metal buying
                ' rates; when it is set, the grid value is kept. T_P_Overall_Cost.Text plus a
                ' Double is numeric addition in VB, not string concatenation.
                If CB_Fixed_Cost_Price.Checked = False Then
                    If CB_Prices_Secondary_Currency.Checked = True Then
                        ' Currency_Control decides whether the metal rates are divided or multiplied
                        ' by LBP_RATE_Buy. Without secondary-currency prices, the cost is the
                        ' overall cost plus each equivalent weight times its buying rate: 100 + 5 ×
                        ' 60 = 400.
                        If Frm_Main.Currency_Control = "Multiply" Then
                            ' Multiply mode divides each metal rate by LBP_RATE_Buy: 5 g at a rate
                            ' of 60 with LBP_RATE_Buy 1.5 adds 5 × 40 = 200.
                            T_P_Total_Cost.Text = CDbl(T_P_Overall_Cost.Text + CDbl(Equivalent_18K) * (CDbl(Gold_Buying_18K_Real) / CDbl(Frm_Main.LBP_RATE_Buy)) + CDbl(Equivalent_Silver) * (CDbl(Frm_Main.Silver_925_Buying) / CDbl(Frm_Main.LBP_RATE_Buy)) + CDbl(Equivalent_Platinum) * (CDbl(Frm_Main.Platinum_Buying) / CDbl(Frm_Main.LBP_RATE_Buy)))
                        Else
                            ' The other mode multiplies instead: the same 5 g at 60 with
                            ' LBP_RATE_Buy 1.5 adds 5 × 60 × 1.5 = 450.
                            T_P_Total_Cost.Text = CDbl(T_P_Overall_Cost.Text + CDbl(Equivalent_18K) * CDbl(Frm_Main.LBP_RATE_Buy) * CDbl(Gold_Buying_18K_Real) + CDbl(Equivalent_Silver) * CDbl(Frm_Main.Silver_925_Buying) * CDbl(Frm_Main.LBP_RATE_Buy) + CDbl(Equivalent_Platinum) * CDbl(Frm_Main.Platinum_Buying) * CDbl(Frm_Main.LBP_RATE_Buy))
                        End If
                    Else
                        T_P_Total_Cost.Text = CDbl(T_P_Overall_Cost.Text + CDbl(Equivalent_18K) * CDbl(Gold_Buying_18K_Real) + CDbl(Equivalent_Silver) * CDbl(Frm_Main.Silver_925_Buying) + CDbl(Equivalent_Platinum) * CDbl(Frm_Main.Platinum_Buying))
                    End If
                    ' Rounded to two places, so 412.3456 becomes 412.35. Math.Round uses banker's
                    ' rounding, so an exact half such as 0.125 becomes 0.12.
                    T_P_Total_Cost.Text = Math.Round(CDbl(T_P_Total_Cost.Text), 2)
                End If

                ' DG_Temp is a scratch grid: each query result is bound to it and read back by
                ' cell position, so it holds only the latest query. The left join keeps items with
                ' no supplier, whose DBNull name prints as nothing after the label text. If the id
                ' finds no row, reading cell (0, 0) throws and the outer Catch skips the rest of
                ' the block.
                sql = "Select Name,I.Entry_Date from Inventory I left Join Suppliers S on I.S_ID =S.ID Where  I.id=@Inv_Id "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Inv_Id", Inv_Id & "")
                adp = New SqlDataAdapter(cmd)
                Dim ds As DataTable = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(ds)
                con.Close()
                DG_Temp.DataSource = ds
                Me.L_Supplier.Text = "Supplier:".ToUpper + DG_Temp.Item(0, 0).Value.ToString.ToUpper
                Me.L_Active_Date.Text = "Creation Date:".ToUpper + DG_Temp.Item(1, 0).Value.ToString.ToUpper
                Try
                    ' Loads the stored label lines into T_Line1–T_Line6. When
                    ' T_Total_Diamonds_Stones is 0 or empty, the second line is replaced with
                    ' "Total M:" followed by T_Overall_Selling. Failures here reach the inner
                    ' Catch, which only closes the connection, so the type check below still runs.
                    sql = "Select Line1,Line2,Line3,Line4,Line5,Line6,T_Total_Diamonds_Stones,  T_Overall_Selling from Inventory where id = @Inv_Id "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Inv_Id", Inv_Id & "")
                    adp = New SqlDataAdapter(cmd)
                    Dim ds4 As DataTable = New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(ds4)
                    con.Close()
                    DG_Temp.DataSource = ds4
                    Me.T_Line1.Text = DG_Temp.Item(0, 0).Value.ToString
                    Me.T_Line2.Text = DG_Temp.Item(1, 0).Value.ToString
                    Me.T_Line3.Text = DG_Temp.Item(2, 0).Value.ToString
                    Me.T_Line4.Text = DG_Temp.Item(3, 0).Value.ToString
                    Me.T_Line5.Text = DG_Temp.Item(4, 0).Value.ToString
                    Me.T_Line6.Text = DG_Temp.Item(5, 0).Value.ToString
                    If DG_Temp.Item(6, 0).Value.ToString = "0" Or DG_Temp.Item(6, 0).Value.ToString = "" Then
                        Me.T_Line2.Text = "Total M:" & DG_Temp.Item(7, 0).Value.ToString
                    End If
                Catch
                    Try
                        con.Close()
                    Catch
                    End Try
                End Try

                ' Only items typed Production can switch to the production panel. In a migrated
                ' database, items at or below Migrated_INV_ID keep the normal layout with
                ' Migrated_Flag "1": with Migrated_INV_ID 5000, item 4999 uses the normal view and
                ' item 5001 the production one. CInt throws on a non-numeric id, which skips to
                ' the outer Catch.
                If DG.Item("Inventory_Type", i).Value.ToString = "Production" Then
                    If Migrated = "True" AndAlso CInt(Inv_Id) <= CInt(Migrated_INV_ID) Then
                        B_Revoke.Visible = False
                        P_Normal.Visible = True
                        P_Production.Visible = False
                        B_View_Details.Visible = True
                        Migrated_Flag = "1"
                        View_Type = "Normal"
                    Else
                        P_Normal.Visible = False
                        P_Production.Visible = True
                        B_Revoke.Visible = False
                        B_View_Details.Visible = False
                        Migrated_Flag = "0"
                        ' Reloads the label lines for production items without the total
                        ' substitution, so a "Total M:" line set above is overwritten here.
                        sql = "Select Line1,Line2,Line3,Line4,Line5,Line6 from Inventory where id = @Inv_Id "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Inv_Id", Inv_Id & "")
                        adp = New SqlDataAdapter(cmd)
                        Dim ds2 As DataTable = New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(ds2)
                        con.Close()
                        DG_Temp.DataSource = ds2
                        Me.T_Line1.Text = DG_Temp.Item(0, 0).Value.ToString
                        Me.T_Line2.Text = DG_Temp.Item(1, 0).Value.ToString
                        Me.T_Line3.Text = DG_Temp.Item(2, 0).Value.ToString
                        Me.T_Line4.Text = DG_Temp.Item(3, 0).Value.ToString
                        Me.T_Line5.Text = DG_Temp.Item(4, 0).Value.ToString
                        Me.T_Line6.Text = DG_Temp.Item(5, 0).Value.ToString
                        Try
                            ' Recomputes the selling price only when the fixed-selling flag is
                            ' clear. It uses the selling rates and LBP_RATE_SELL in the same two
                            ' currency modes as the cost. Any error is swallowed by the empty
                            ' Catch, and the view settings after it still apply.
                            If CB_Fixed_Selling_Price.Checked = False Then
                                Dim Overall_Selling As String
                                If CB_Prices_Secondary_Currency.Checked = True Then
                                    If Frm_Main.Currency_Control = "Multiply" Then
                                        Overall_Selling = CDbl(T_P_Overall_Selling.Text + CDbl(Equivalent_18K) * (CDbl(Gold_Selling_18K) / CDbl(Frm_Main.LBP_RATE_SELL)) + CDbl(Equivalent_Silver) * (CDbl(Frm_Main.Silver_925_Selling) / CDbl(Frm_Main.LBP_RATE_SELL)) + CDbl(Equivalent_Platinum) * (CDbl(Frm_Main.Platinum_Selling) / CDbl(Frm_Main.LBP_RATE_SELL)))
                                    Else
                                        Overall_Selling = CDbl(T_P_Overall_Selling.Text + CDbl(Equivalent_18K) * CDbl(Gold_Selling_18K) * CDbl(Frm_Main.LBP_RATE_SELL) + CDbl(Equivalent_Silver) * CDbl(Frm_Main.LBP_RATE_SELL) * CDbl(Frm_Main.Silver_925_Selling) + CDbl(Equivalent_Platinum) * CDbl(Frm_Main.LBP_RATE_SELL) * CDbl(Frm_Main.Platinum_Selling))
                                    End If

                                Else
                                    Overall_Selling = CDbl(T_P_Overall_Selling.Text + CDbl(Equivalent_18K) * CDbl(Gold_Selling_18K) + CDbl(Equivalent_Silver) * CDbl(Frm_Main.Silver_925_Selling) + CDbl(Equivalent_Platinum) * CDbl(Frm_Main.Platinum_Selling))
                                End If

                                ' With an overall selling of 400, Multiplier and a margin of 2
                                ' give 800, while Percentage and a margin of 25 give 400 + 400 ×
                                ' 0.01 × 25 = 500. Any other Conf_Margin_Profit leaves the selling
                                ' price loaded from column 19, which is then only rounded.
                                If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                                    T_P_Selling_Price.Text = CDbl(Overall_Selling * T_P_Margin_Profit.Text)
                                ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
                                    T_P_Selling_Price.Text = CDbl(Overall_Selling + Overall_Selling * 0.01 * CDbl(T_P_Margin_Profit.Text))
                                End If
                                T_P_Selling_Price.Text = Math.Round(CDbl(T_P_Selling_Price.Text), 2)
                            End If

                        Catch
                        End Try
                        View_Type = "Production"
                        B_Revoke.Visible = True
                        B_View_Details.Visible = True
                    End If
                Else
                    ' Non-production items always use the normal panel; B_Revoke and
                    ' B_View_Details keep the visibility they already had.
                    P_Production.Visible = False
                    P_Normal.Visible = True
                    View_Type = "Normal"
                End If

            Catch
                ' Any failure in the block above lands here, and only the connection is closed.
                ' Processing continues below with this row's values in the controls it reached and
                ' the previous row's values in the rest.
                con.Close()
            End Try
            ' These reads sit outside the Try, so a missing column or a Nothing cell here ends the
            ' handler, leaving the rows already inserted in Z_Barcode. Inv_ST_MID selects the
            ' stone-detail rows queried below.
            Inv_ST_MID = DG.Item(73, i).Value.ToString
            If DG.Item(74, i).Value.ToString.Trim = "1" Then
                CB_Skip.Checked = True
            Else
                CB_Skip.Checked = False
            End If
            T_P_Margin_Profit_WS.Text = DG.Item(75, i).Value.ToString

            T_P_Selling_Price_WS.Text = DG.Item(76, i).Value.ToString

            T_Appraisal_Details.Text = DG.Item(77, i).Value.ToString
            T_Appraisal_Remarks.Text = DG.Item(78, i).Value.ToString


            ' The printed prices are copies, so converting them does not change the text boxes.
            ' CB_Secondary_Currency is a different control from CB_Prices_Secondary_Currency,
            ' which drives the cost formulas.
            Dim Selling_Price As String = T_P_Selling_Price.Text
            Dim Selling_Price_WS As String = T_P_Selling_Price_WS.Text

            If CB_Secondary_Currency.Checked = True Then
                ' Multiply mode divides by T_EXCHANGE_RATE and the other mode multiplies: a price
                ' of 1500 at a rate of 1.5 prints as 1000 or 2250. The rate text must parse as a
                ' number.
                If Frm_Main.Currency_Control = "Multiply" Then
                    Selling_Price = CDbl(Selling_Price) / CDbl(T_EXCHANGE_RATE.Text)
                    Selling_Price_WS = CDbl(Selling_Price_WS) / CDbl(T_EXCHANGE_RATE.Text)
                Else
                    Selling_Price = CDbl(Selling_Price) * CDbl(T_EXCHANGE_RATE.Text)
                    Selling_Price_WS = CDbl(Selling_Price_WS) * CDbl(T_EXCHANGE_RATE.Text)
                End If
            End If

            ' Every label line and both derived weights are reset for each row, so a value built
            ' for one item cannot reach the next item's insert when a branch below leaves it
            ' unset.
            Line1 = ""
            Line2 = ""
            Line3 = ""
            Line4 = ""
            Line5 = ""
            Line6 = ""
            Line7 = ""
            Line8 = ""
            Line9 = ""
            Line10 = ""
            Total_Diamond_Weight = ""
            GoldW = ""
            ' Empty weights become "0" so CDbl does not throw. Rounding then also trims trailing
            ' zeros, so "3.10" becomes "3.1".
            If T_Tagged_Weight_Gold.Text = "" Then
                T_Tagged_Weight_Gold.Text = "0"
            End If

            If T_Tagged_Weight_Gold2.Text = "" Then
                T_Tagged_Weight_Gold2.Text = "0"
            End If
            T_Tagged_Weight_Gold.Text = Math.Round(CDbl(T_Tagged_Weight_Gold.Text), 2)
            T_Tagged_Weight_Gold2.Text = Math.Round(CDbl(T_Tagged_Weight_Gold2.Text), 2)
            ' Comparing the text with 0 converts it to a number, so a zero weight counts as
            ' absent. With two weights the label shows both, joined by " - "; with one, just that
            ' one; with none, GoldW stays empty. For example, 5.25 of Gold and 3.1 of Silver with
            ' prefixes on give G:5.25 and S:3.1, each followed by Diamond_PO_Gold_Tag_Display.
            If (T_Tagged_Weight_Gold.Text <> "" And T_Tagged_Weight_Gold.Text <> 0) And (T_Tagged_Weight_Gold2.Text <> "" And T_Tagged_Weight_Gold2.Text <> 0) Then
                ' Silver maps to S: and Platinum to P:. Every other stock type, including an empty
                ' one, maps to G:.
                If CB_Stock_Type.Text = "Silver" Then
                    Part1 = "S:"
                ElseIf CB_Stock_Type.Text = "Platinum" Then
                    Part1 = "P:"
                Else
                    Part1 = "G:"
                End If
                If CB_Stock_Type2.Text = "Silver" Then
                    Part2 = "S:"
                ElseIf CB_Stock_Type2.Text = "Platinum" Then
                    Part2 = "P:"
                Else
                    Part2 = "G:"
                End If

                ' The prefixes are dropped unless Diamond_PO_Gold_Tag_Prefix_Display is exactly
                ' "1".
                If Frm_Main.Diamond_PO_Gold_Tag_Prefix_Display <> "1" Then
                    Part1 = ""
                    Part2 = ""
                End If
                GoldW = Part1 & T_Tagged_Weight_Gold.Text & Frm_Main.Diamond_PO_Gold_Tag_Display & " - " & Part2 & T_Tagged_Weight_Gold2.Text & Frm_Main.Diamond_PO_Gold_Tag_Display
            ElseIf T_Tagged_Weight_Gold.Text <> "" And T_Tagged_Weight_Gold.Text <> 0 Then
                If CB_Stock_Type.Text = "Silver" Then
                    Part1 = "S:"
                ElseIf CB_Stock_Type.Text = "Platinum" Then
                    Part1 = "P:"
                Else
                    Part1 = "G:"
                End If

                If Frm_Main.Diamond_PO_Gold_Tag_Prefix_Display <> "1" Then
                    Part1 = ""
                End If
                GoldW = Part1 & T_Tagged_Weight_Gold.Text & Frm_Main.Diamond_PO_Gold_Tag_Display

            ElseIf T_Tagged_Weight_Gold2.Text <> "" And T_Tagged_Weight_Gold2.Text <> 0 Then
                If CB_Stock_Type2.Text = "Silver" Then
                    Part2 = "S:"
                ElseIf CB_Stock_Type2.Text = "Platinum" Then
                    Part2 = "P:"
                Else
                    Part2 = "G:"
                End If

                If Frm_Main.Diamond_PO_Gold_Tag_Prefix_Display <> "1" Then
                    Part2 = ""
                End If
                GoldW = Part2 & T_Tagged_Weight_Gold2.Text & Frm_Main.Diamond_PO_Gold_Tag_Display
            End If
            ' Carats get the same treatment as the gold weights: empty values become 0 and are
            ' rounded to two places before the zero checks below.
            If T_MD_Carat.Text = "" Then
                T_MD_Carat.Text = "0"
            End If
            If T_OD_Carat.Text = "" Then
                T_OD_Carat.Text = "0"
            End If
            If T_CS_Carat.Text = "" Then
                T_CS_Carat.Text = "0"
            End If
            T_MD_Carat.Text = Math.Round(CDbl(T_MD_Carat.Text), 2)
            T_OD_Carat.Text = Math.Round(CDbl(T_OD_Carat.Text), 2)
            T_CS_Carat.Text = Math.Round(CDbl(T_CS_Carat.Text), 2)

            If (T_MD_Carat.Text <> "" And T_MD_Carat.Text <> 0) And Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
                If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                    Line1 = CB_Prefix1.Text.Trim & Frm_Main.Diamond_PO_CT_Tag_Prefix
                End If
                Line1 = Line1 & T_MD_Carat.Text & Frm_Main.Diamond_PO_Stones_Tag_Display
                ' The stone count is added only when counts are enabled and the count is neither
                ' empty nor "0".
                If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" And (T_MD_Stone_Count.Text <> "" And T_MD_Stone_Count.Text <> "0") Then
                    Line1 = Line1 & Frm_Main.Diamond_PO_Stones_Tag_Prefix & T_MD_Stone_Count.Text
                End If
                If Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1" Then
                    Line1 = Line1 & " " & T_MD_Specs.Text
                End If
            ElseIf Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then
                ' An empty Inv_ST_MID skips both stone queries, leaving Line1–Line10 and
                ' Total_Diamond_Weight empty.
                If Inv_ST_MID <> "" Then

                    ' In every SQL variant the SELECT yields one text column per group, and
                    ' non-numeric Carat or Stones values count as 0 in the sums. Grouping by name
                    ' merges stones by abbreviation, or by Stone_Type when the prefix is off. It
                    ' does not join Setup_Diamond_Cut, so stones of any cut are included.
                    If Frm_Main.Group_Stones_By_Name.Trim = "1" Then
                        If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                            ' RTRIM removes the padding that casting a float to char adds, so 1.5
                            ' carats renders as "1.5" before the display tag.
                            sql = "SELECT Temp.Abbreviation + ' ' + RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                                sql = sql & " + ' ' + @Tag_Prefix + RTRIM(cast(Temp.Stones as char))  "
                            End If
                            sql = sql & " 
                        From
                    (Select  SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat],
                 SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(stones AS float) ELSE 0 END) as [Stones]
                    , ISNULL(SS.Abbreviation,'')  as [Abbreviation]
                		 FROM     Inventory_Stone_Details ID Left join Setup_Stone_Names SS On SS.Name = Id.Stone_Type       
                        Where Inv_ST_MID =@Inv_ST_MID and ID.Delete_Flag ='0' 
                        Group by Abbreviation
                             ) as Temp
                                Order by Temp.carat Desc "
                        Else
                            sql = "SELECT RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                                sql = sql & " + ' ' + @Tag_Prefix + RTRIM(cast(Temp.Stones as char))  "
                            End If
                            sql = sql & " 
                        From
                    (Select SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat], 
                SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END) as [Stones],
                        Stone_Type
                		 FROM     Inventory_Stone_Details ID
                        Where Inv_ST_MID =@Inv_ST_MID and ID.Delete_Flag ='0' 
                        Group by Stone_Type  
                        ) as Temp
                       Order by Temp.carat Desc "
                        End If
                    ElseIf Frm_Main.Group_Stones_Label_Certificate_By_Type_Only.Trim = "0" Then
                        ' With type-only grouping off, each line can carry clarity and color. With
                        ' Group_Stones_Label_Certificate_By_Type "1", stones that share
                        ' abbreviation, clarity, color, certificate and cut are summed. Otherwise
                        ' every stone-detail record is its own line, ordered by the
                        ' Barcode_Print_Stone_Details_Order_By setting, which is placed into the
                        ' SQL text as is. These variants join Setup_Diamond_Cut through ID.Cut, so
                        ' stones whose cut has no match there are left out.
                        If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                            ' With Barcode_Print_Cut_Prefix "1", each line starts with the cut's
                            ' Prefix from Setup_Diamond_Cut.
                            If Frm_Main.Barcode_Print_Cut_Prefix = "1" Then
                                sql = "SELECT Temp.Cut + ' ' + Temp.Abbreviation + ' ' + RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                            Else
                                sql = "SELECT Temp.Abbreviation + ' ' + RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                            End If

                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1" Then
                                ' Clarity and Color are not wrapped in ISNULL, so under SQL
                                ' Server's default concatenation setting a NULL in either makes
                                ' the whole line NULL.
                                sql = sql & " + ' ' + Temp.Clarity + ' ' + Temp.Color "
                            End If
                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                                sql = sql & " + ' ' + @Tag_Prefix + RTRIM(cast(Temp.Stones as char))  "
                            End If
                            If Frm_Main.Group_Stones_Label_Certificate_By_Type.Trim = "1" Then
                                sql = sql & " 
                        From
                    (Select  SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat],
                Clarity ,Color, SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(stones AS float) ELSE 0 END) as [Stones]
                    ,Certificate_Number, ISNULL(SS.Abbreviation,'')  as [Abbreviation],sdc.Prefix as [Cut]
                		 FROM     Inventory_Stone_Details ID Left join Setup_Stone_Names SS On SS.Name = Id.Stone_Type, Setup_Diamond_Cut SDC       
                        Where Inv_ST_MID =@Inv_ST_MID and ID.Delete_Flag ='0' and ID.Cut=SDC.Cut
                        Group by Abbreviation,Clarity,Color,Certificate_Number,sdc.Prefix
                            ) as Temp
                                
                             Order by Temp.carat Desc "
                            Else
                                sql = sql & " 
                        From
                    (Select  CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END as [Carat],
                Clarity ,Color, CASE WHEN isnumeric(Stones) <> 0 THEN CAST(stones AS float) ELSE 0 END as [Stones]
                    ,Certificate_Number, ISNULL(SS.Abbreviation,'')  as [Abbreviation],sdc.Prefix as [Cut],ID.ID
                		 FROM     Inventory_Stone_Details ID Left join 
                    Setup_Stone_Names SS On SS.Name = Id.Stone_Type  , Setup_Diamond_Cut SDC            
                        Where Inv_ST_MID =@Inv_ST_MID and ID.Delete_Flag ='0' and ID.Cut=SDC.Cut
                                                       ) as Temp
                            Order by  " & Frm_Main.Barcode_Print_Stone_Details_Order_By
                            End If
                        Else
                            ' Without the prefix option, Stone_Type replaces the abbreviation in
                            ' the grouping and is not printed, so each line starts with the cut or
                            ' the carat.
                            If Frm_Main.Barcode_Print_Cut_Prefix = "1" Then
                                sql = "SELECT Temp.Cut + ' '  + RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                            Else
                                sql = "SELECT RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                            End If

                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1" Then
                                sql = sql & " + ' ' + Temp.Clarity + ' ' + Temp.Color "
                            End If
                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                                sql = sql & " + ' ' + @Tag_Prefix + RTRIM(cast(Temp.Stones as char))  "
                            End If

                            If Frm_Main.Group_Stones_Label_Certificate_By_Type.Trim = "1" Then
                                sql = sql & " 
                        From
                    (Select SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat],Clarity ,Color, SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END) as [Stones],
                        Certificate_Number,Stone_Type,sdc.Prefix as [Cut]
                		 FROM     Inventory_Stone_Details ID, Setup_Diamond_Cut SDC 
                        Where Inv_ST_MID =@Inv_ST_MID and ID.Delete_Flag ='0'  and ID.Cut=SDC.Cut
                        Group by Stone_Type,Clarity,Color,Certificate_Number,sdc.Prefix 
                                                           ) as Temp
                       Order by Temp.carat Desc "
                            Else
                                sql = sql & " 
                        From
                    (Select CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END as [Carat],Clarity ,Color,
                CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END as [Stones],
                        Certificate_Number,Stone_Type,sdc.Prefix as [Cut],ID.ID
                		 FROM     Inventory_Stone_Details ID, Setup_Diamond_Cut SDC 
                        Where Inv_ST_MID =@Inv_ST_MID and ID.Delete_Flag ='0'  and ID.Cut=SDC.Cut
                       ) as Temp
                                Order by  " & Frm_Main.Barcode_Print_Stone_Details_Order_By
                            End If
                        End If
                    Else
                        ' Type-only grouping sums stones per abbreviation and cut prefix, or per
                        ' Stone_Type and cut prefix when the prefix is off. It adds no clarity or
                        ' color and still counts only cuts found in Setup_Diamond_Cut.
                        If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                            If Frm_Main.Barcode_Print_Cut_Prefix = "1" Then
                                sql = "SELECT Temp.Cut + ' ' + Temp.Abbreviation + ' ' + RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                            Else
                                sql = "SELECT Temp.Abbreviation + ' ' + RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                            End If

                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                                sql = sql & " + ' ' + @Tag_Prefix + RTRIM(cast(Temp.Stones as char))  "
                            End If
                            sql = sql & " 
                        From
                    (Select  SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat],
                 SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(stones AS float) ELSE 0 END) as [Stones]
                    , ISNULL(SS.Abbreviation,'')  as [Abbreviation],sdc.Prefix as [Cut]
                		 FROM     Inventory_Stone_Details ID Left join Setup_Stone_Names SS On SS.Name = Id.Stone_Type , Setup_Diamond_Cut SDC     
                        Where Inv_ST_MID =@Inv_ST_MID and ID.Delete_Flag ='0'  and ID.Cut=SDC.Cut
                        Group by Abbreviation,sdc.Prefix 
                            ) as Temp
                    Order by Temp.carat Desc "
                        Else
                            If Frm_Main.Barcode_Print_Cut_Prefix = "1" Then
                                sql = "SELECT Temp.Cut + ' ' + RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                            Else
                                sql = "SELECT RTRIM(cast(Temp.Carat as char)) + ' ' + @Tag_Display  "
                            End If

                            If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
                                sql = sql & " + ' ' + @Tag_Prefix + RTRIM(cast(Temp.Stones as char))  "
                            End If
                            sql = sql & " 
                        From
                    (Select SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat], SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END) as [Stones],
                        Stone_Type,sdc.Prefix as [Cut] 
                		 FROM     Inventory_Stone_Details ID , Setup_Diamond_Cut SDC     
                        Where Inv_ST_MID =@Inv_ST_MID and ID.Delete_Flag ='0'  and ID.Cut=SDC.Cut
                        Group by Stone_Type,sdc.Prefix
                           ) as Temp
                Order by Temp.carat Desc "
                        End If
                    End If
                    ' The display tag, the stones prefix and the item key are bound as parameters;
                    ' only the ORDER BY setting is part of the SQL text.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Tag_Display", Frm_Main.Diamond_PO_Stones_Tag_Display & "")
                    cmd.Parameters.AddWithValue("@Tag_Prefix", Frm_Main.Diamond_PO_Stones_Tag_Prefix & "")
                    cmd.Parameters.AddWithValue("@Inv_ST_MID", Inv_ST_MID & "")
                    adp = New SqlDataAdapter(cmd)
                    Dim ds_temp_stone As DataTable = New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(ds_temp_stone)
                    con.Close()
                    Try
                        ' The first ten result rows become Line1–Line10 in query order. A missing
                        ' row throws and is caught, which leaves that line empty. Rows past the
                        ' tenth are not printed.
                        Line1 = ds_temp_stone.Rows(0).ItemArray(0)
                    Catch
                        Line1 = ""
                    End Try
                    ' Three passes of replacing two spaces with one collapse any run of up to
                    ' eight spaces: 8 → 4 → 2 → 1, while a run of 9 ends as 2.
                    Line1 = Line1.Replace("  ", " ")
                    Line1 = Line1.Replace("  ", " ")
                    Line1 = Line1.Replace("  ", " ")
                    Try
                        Line2 = ds_temp_stone.Rows(1).ItemArray(0)
                    Catch
                        Line2 = ""
                    End Try
                    Line2 = Line2.Replace("  ", " ")
                    Line2 = Line2.Replace("  ", " ")
                    Line2 = Line2.Replace("  ", " ")
                    Try
                        Line3 = ds_temp_stone.Rows(2).ItemArray(0)
                    Catch
                        Line3 = ""
                    End Try
                    Line3 = Line3.Replace("  ", " ")
                    Line3 = Line3.Replace("  ", " ")
                    Line3 = Line3.Replace("  ", " ")
                    Try
                        Line4 = ds_temp_stone.Rows(3).ItemArray(0)
                    Catch
                        Line4 = ""
                    End Try
                    Line4 = Line4.Replace("  ", " ")
                    Line4 = Line4.Replace("  ", " ")
                    Line4 = Line4.Replace("  ", " ")
                    Try
                        Line5 = ds_temp_stone.Rows(4).ItemArray(0)
                    Catch
                        Line5 = ""
                    End Try
                    Line5 = Line5.Replace("  ", " ")
                    Line5 = Line5.Replace("  ", " ")
                    Line5 = Line5.Replace("  ", " ")
                    Try
                        Line6 = ds_temp_stone.Rows(5).ItemArray(0)
                    Catch
                        Line6 = ""
                    End Try
                    Line6 = Line6.Replace("  ", " ")
                    Line6 = Line6.Replace("  ", " ")
                    Line6 = Line6.Replace("  ", " ")
                    Try
                        Line7 = ds_temp_stone.Rows(6).ItemArray(0)
                    Catch
                        Line7 = ""
                    End Try
                    Line7 = Line7.Replace("  ", " ")
                    Line7 = Line7.Replace("  ", " ")
                    Line7 = Line7.Replace("  ", " ")
                    Try
                        Line8 = ds_temp_stone.Rows(7).ItemArray(0)
                    Catch
                        Line8 = ""
                    End Try
                    Line8 = Line8.Replace("  ", " ")
                    Line8 = Line8.Replace("  ", " ")
                    Line8 = Line8.Replace("  ", " ")
                    Try
                        Line9 = ds_temp_stone.Rows(8).ItemArray(0)
                    Catch
                        Line9 = ""
                    End Try
                    Line9 = Line9.Replace("  ", " ")
                    Line9 = Line9.Replace("  ", " ")
                    Line9 = Line9.Replace("  ", " ")
                    Try
                        Line10 = ds_temp_stone.Rows(9).ItemArray(0)
                    Catch
                        Line10 = ""
                    End Try
                    Line10 = Line10.Replace("  ", " ")
                    Line10 = Line10.Replace("  ", " ")
                    Line10 = Line10.Replace("  ", " ")
                    ' The total sums every non-deleted detail row for the item, with no cut join
                    ' and no ten-line limit, so it can exceed the carats shown on the lines. If
                    ' reading the result fails, the total stays empty.
                    sql = " Select  SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END)
                FROM     Inventory_Stone_Details 
                        Where Inv_ST_MID =@Inv_ST_MID and Delete_Flag ='0'
       "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Inv_ST_MID", Inv_ST_MID & "")
                    adp = New SqlDataAdapter(cmd)
                    Dim ds_temp_stone_weight As DataTable = New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(ds_temp_stone_weight)
                    con.Close()
                    Try
                        Total_Diamond_Weight = ds_temp_stone_weight.Rows(0).ItemArray(0)
                    Catch
                        Total_Diamond_Weight = ""
                    End Try
                End If
            ElseIf Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
                ' Reached when the flag is "0" but the MD carat is 0, so no Line1 is printed. With
                ' a flag other than "0" or "1", Line1 stays empty from the reset above.
                Line1 = ""
            End If
            ' The OD carat fills Line2 and the CS carat fills Line3 the same way as Line1, each
            ' with its own prefix box. With the flag "1" neither branch runs, so the lines built
            ' from the stone query are kept.
            If (T_OD_Carat.Text <> "" And T_OD_Carat.Text <> 0) And Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
                If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                    Line2 = CB_Prefix2.Text.Trim & Frm_Main.Diamond_PO_CT_Tag_Prefix
                End If
                Line2 = Line2 & T_OD_Carat.Text & Frm_Main.Diamond_PO_Stones_Tag_Display
                If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" And (T_OD_Stone_Count.Text <> "" And T_OD_Stone_Count.Text <> "0") Then
                    Line2 = Line2 & Frm_Main.Diamond_PO_Stones_Tag_Prefix & T_OD_Stone_Count.Text
                End If
                If Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1" Then
                    Line2 = Line2 & " " & T_OD_Specs.Text
                End If
            ElseIf Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
                Line2 = ""
            End If

            If (T_CS_Carat.Text <> "" And T_CS_Carat.Text <> 0) And Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
                If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
                    Line3 = CB_Prefix3.Text.Trim & Frm_Main.Diamond_PO_CT_Tag_Prefix
                End If
                Line3 = Line3 & T_CS_Carat.Text & Frm_Main.Diamond_PO_Stones_Tag_Display
                If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" And (T_CS_Stone_Count.Text <> "" And T_CS_Stone_Count.Text <> "0") Then
                    Line3 = Line3 & Frm_Main.Diamond_PO_Stones_Tag_Prefix & T_CS_Stone_Count.Text
                End If
                If Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1" Then
                    Line3 = Line3 & " " & T_CS_Specs.Text
                End If
            ElseIf Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
                Line3 = ""
            End If
            ' For one specific Business_Name only, the virtual cost is three times the total cost,
            ' rounded up: 133.4 gives 400.2, which is set as 401.
            If Frm_Main.Business_Name = "Sample Fine Jewelry" Then
                T_Virtual_Cost_Price.Text = Math.Ceiling(CDbl(T_P_Total_Cost.Text) * 3)
            End If
            ' StringToHex produces Encoded_Barcode from the barcode text, and it is stored
            ' alongside the plain barcode.
            Dim Encoded_Barcode As String = StringToHex(T_Barcode.Text)
            ' T_Gold_Ounce, Gold_OZ and Stock_Type_18K_Value are multiplied, divided by 1,000,000
            ' and rounded to two places: 2000 × 1 × 750 / 1,000,000 = 1.5. This runs outside any
            ' Try, so non-numeric text ends the handler.
            Dim Price_Per_Gram As String = Math.Round(CDbl(T_Gold_Ounce.Text) * CDbl(Frm_Main.Gold_OZ) * CDbl(Frm_Main.Stock_Type_18K_Value) / 1000000, 2)
            ' An item with no overall selling falls back to its overall cost for the
            ' OverallSelling column.
            If T_P_Overall_Selling.Text = "" Then
                T_P_Overall_Selling.Text = T_P_Overall_Cost.Text
            End If

            ' Line4 and Line5 are sent through these copies, so the branch below can replace the
            ' stored values without altering Line4 and Line5.
            Dim Line4_Value As String = Line4
            Dim Line5_Value As String = Line5
            ' The stone-detail layout inserts all ten lines plus Total_Diamond_Weight. Every other
            ' flag value uses the shorter insert, where Line4 carries the total cost and Line5 the
            ' Line5 value, both as whole numbers. The Line6–Line10 and Total_Diamond_Weight
            ' parameters are still added below, but that statement does not use them.
            If Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then
                sql = "insert into Z_Barcode (Origin,WS_Price,Overallcost, 
                  OverallSelling, Gold_Ounce, Price_Per_Gram,Loss,Encoded_Barcode,G_Weight,Weight_Diamond,Collection, Counter,External_Ref_Number, External_URL,Type,Description,
               Barcode,Price,Weight_Gold,Line1,Line2,Line3,Line4,Line5,Line6,Line7,Line8,Line9,Line10,Total_Diamond_Weight,Stock_Type,Color,Size,Remarks, Set_Pieces) values (@Origin,@WS_Price,@Overallcost,@OverallSelling,@Gold_Ounce,@Price_Per_Gram,@Loss,@Encoded_Barcode,@G_Weight,@Weight_Diamond,@Collection,@Counter,@External_Ref_Number,@External_URL,'Diamonds',
                          @Description,@Barcode,@Price, @Weight_Gold,
                          @Line1, @Line2, @Line3, @Line4, @Line5,
                          @Line6, @Line7    , @Line8, @Line9, @Line10, @Total_Diamond_Weight
                          ,@Stock_Type,
                          @Color,@Size,@Remarks,@Set_Pieces)"

            Else
                ' On this path Line5 is always empty from the reset above, so it becomes "0". An
                ' empty total cost also becomes "0" so CInt does not throw.
                If Line5 = "" Then
                    Line5 = "0"
                End If
                If T_P_Total_Cost.Text = "" Then
                    T_P_Total_Cost.Text = "0"
                End If
                ' CInt rounds to the nearest whole number and sends halves to the even side:
                ' 1234.5 becomes 1234 and 1235.5 becomes 1236.
                Line4_Value = Replace(CInt(T_P_Total_Cost.Text), ".00", "")
                Line5_Value = Replace(CInt(Line5), ".00", "")
                sql = "insert into Z_Barcode (Origin,WS_Price,Overallcost, 
                  OverallSelling, Gold_Ounce, Price_Per_Gram,Loss,Encoded_Barcode,G_Weight,Weight_Diamond,Collection,Counter, External_Ref_Number, External_URL,Type,Description,
               Barcode,Price,Weight_Gold,Line1,Line2,Line3,Line4,Line5,Stock_Type,Color,Size,Remarks, Set_Pieces) values (@Origin,@WS_Price,@Overallcost,@OverallSelling,@Gold_Ounce,@Price_Per_Gram,@Loss,@Encoded_Barcode,@G_Weight,@Weight_Diamond,@Collection,@Counter,@External_Ref_Number,@External_URL,'Diamonds',
                          @Description,@Barcode,@Price, @Weight_Gold,
                          @Line1, @Line2, @Line3, @Line4,@Line5,@Stock_Type,
                          @Color,@Size,@Remarks,@Set_Pieces)"
            End If

            ' Counter ties each inserted row to the batch deleted at the start, so the next run's
            ' delete removes exactly these rows.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
            cmd.Parameters.AddWithValue("@WS_Price", Selling_Price_WS & "")
            cmd.Parameters.AddWithValue("@Overallcost", T_P_Overall_Cost.Text)
            cmd.Parameters.AddWithValue("@OverallSelling", T_P_Overall_Selling.Text)
            cmd.Parameters.AddWithValue("@Gold_Ounce", T_Gold_Ounce.Text)
            cmd.Parameters.AddWithValue("@Price_Per_Gram", Price_Per_Gram & "")
            cmd.Parameters.AddWithValue("@Loss", T_Loss.Text)
            cmd.Parameters.AddWithValue("@Encoded_Barcode", Encoded_Barcode & "")
            cmd.Parameters.AddWithValue("@G_Weight", T_Weight_Gold.Text)
            cmd.Parameters.AddWithValue("@Weight_Diamond", T_MD_Carat.Text)
            cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
            cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
            cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
            cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            cmd.Parameters.AddWithValue("@Price", Selling_Price & "")
            cmd.Parameters.AddWithValue("@Weight_Gold", GoldW & "")
            cmd.Parameters.AddWithValue("@Line1", Line1 & "")
            cmd.Parameters.AddWithValue("@Line2", Line2 & "")
            cmd.Parameters.AddWithValue("@Line3", Line3 & "")
            cmd.Parameters.AddWithValue("@Line4", Line4_Value & "")
            cmd.Parameters.AddWithValue("@Line5", Line5_Value & "")
            cmd.Parameters.AddWithValue("@Line6", Line6 & "")
            cmd.Parameters.AddWithValue("@Line7", Line7 & "")
            cmd.Parameters.AddWithValue("@Line8", Line8 & "")
            cmd.Parameters.AddWithValue("@Line9", Line9 & "")
            cmd.Parameters.AddWithValue("@Line10", Line10 & "")
            cmd.Parameters.AddWithValue("@Total_Diamond_Weight", Total_Diamond_Weight & "")
            cmd.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type.Text)
            cmd.Parameters.AddWithValue("@Color", CB_COLOR.Text)
            cmd.Parameters.AddWithValue("@Size", T_Size.Text)
            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
            cmd.Parameters.AddWithValue("@Set_Pieces", T_Default_Discount.Text)
            ' Each label is inserted on its own open and close of con, outside any Try. A failed
            ' insert ends the handler before the print dispatch below is reached.
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            i = i + 1
        Loop
        ' After all rows are staged, Barcode_Print_From picks the output: one value opens
        ' PrintJobStatusMonitor, External starts Print_External_Location, and any other value
        ' leaves the staged rows without starting either.
        If Frm_Main.Barcode_Print_From = "Bartender" Then
            ' The receiver depends on CB_Prices_Secondary_Currency as the last grid row processed
            ' left it, not on each row's own setting.
            If CB_Prices_Secondary_Currency.Checked = True Then
                PrintJobStatusMonitor.Receiver = "Diamond2"
            Else
                PrintJobStatusMonitor.Receiver = "Diamond"
            End If
            PrintJobStatusMonitor.Show()
        ElseIf Frm_Main.Barcode_Print_From = "External" Then
            Try
                ' If the external tool cannot be started, the error is shown and the rows stay
                ' in Z_Barcode.
                Process.Start(Frm_Main.Print_External_Location)
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "Print")
            End Try
        End If
    End Sub
End Class
