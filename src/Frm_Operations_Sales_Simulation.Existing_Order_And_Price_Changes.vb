' Loads a saved sales simulation into the form and keeps the derived prices in step as the user
' edits fields. Each setting and gold quantity box is multiplied by a rate field into its own
' price box. Each price box's TextChanged handler calls Cal_Setting_Total_Price or
' Cal_Gold_Total_Price. Changes to T_Setting_Total_Price, T_Gold_Total_Price, labor, CAD and note
' costs feed Cal_Total_Price, and the discount turns that total into the grand total. The price
' per carat is looked up by carat range and stone type. The methods share the form's con, cmd,
' adp, sql and Range fields, so only one query can use them at a time.
Imports System.Data.SqlClient
Imports System.Math

Partial Public Class Frm_Operations_Sales_Simulation
    Inherits Form


    ''' <summary>
    ''' Fills the form from the Sales_Simulation row whose ID is SS_ID. Load_Stone_Details runs
    ''' before the query. Each text assignment fires that box's TextChanged handler, so derived
    ''' fields are recomputed while the load runs. A quantity is assigned before its price so that
    ''' the stored price replaces the value its handler just recomputed from the current rate.
    ''' </summary>
    Sub Load_Existing_Order()
        Load_Stone_Details()

        ' If any step fails, the boxes already assigned keep their new values and the rest keep
        ' their old ones. No error is shown.
        Try
            sql = " Select  C_ID, Labor_Hours, Labor_Price, CAD_Number, CAD_Price, 
            Setting_07, Setting_07_Price, Setting_02, Setting_02_Price, Setting_05, 
                  Setting_05_Price, Setting_10, Setting_10_Price, Setting_15, 
                Setting_15_Price, Setting_20, Setting_20_Price, Setting_A20, Setting_A20_Price, 
                Setting_Total_Price, Gold_9YG, Gold_9YG_Price, Gold_9PRG, Gold_9PRG_Price, Gold_9WG, 
                  Gold_9WG_Price, Gold_14YG, Gold_14YG_Price, Gold_14WG, 
                Gold_14WG_Price, Gold_18YG, Gold_18YG_Price, Gold_18WG, Gold_18WG_Price,
                Gold_18PRG, Gold_18PRG_Price, Gold_Platinum, Gold_Platinum_Price, Gold_Total_Price, 
                  Notes, Notes_Extra_Cost, Notes_Extra_Price, Notes_Remarks, 
                    FP_Total_Price, FP_Discount, FP_Grand_Total, Total_Stone_Price, Total_Stone
FROM     Sales_Simulation Where ID = @ID "
            cmd = New SqlClient.SqlCommand(sql, con)
            ' SS_ID & "" turns a Nothing ID into an empty string, so the parameter always has a
            ' value.
            cmd.Parameters.AddWithValue("@ID", SS_ID & "")
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt = New DataTable
            ' The connection is opened explicitly. Both ExecuteNonQuery and Fill therefore run on
            ' it, and Fill leaves it open, which is why it is closed by hand on the next lines.
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()


            ' If no row matched, Rows(0) throws here after the connection is already closed. The
            ' Catch then runs and no box is changed.
            C_ID = dt.Rows(0)("C_ID").ToString
            T_Labor_Hours.Text = dt.Rows(0)("Labor_Hours").ToString
            T_Labor_Price.Text = dt.Rows(0)("Labor_Price").ToString
            T_NCAD.Text = dt.Rows(0)("CAD_Number").ToString
            T_CAD_Price.Text = dt.Rows(0)("CAD_Price").ToString
            ' This price is set before its quantity T_Setting_07, unlike the other pairs. That is
            ' harmless because only the price box has a handler here, which calls
            ' Cal_Setting_Total_Price.
            T_Setting_07_Price.Text = dt.Rows(0)("Setting_07_Price").ToString
            T_Setting_07.Text = dt.Rows(0)("Setting_07").ToString
            ' Setting T_Setting_02 recomputes T_Setting_02_Price from Settings_020, and the next
            ' line then overwrites it with the stored price.
            T_Setting_02.Text = dt.Rows(0)("Setting_02").ToString
            T_Setting_02_Price.Text = dt.Rows(0)("Setting_02_Price").ToString
            T_Setting_05.Text = dt.Rows(0)("Setting_05").ToString
            T_Setting_05_Price.Text = dt.Rows(0)("Setting_05_Price").ToString
            T_Setting_10.Text = dt.Rows(0)("Setting_10").ToString
            T_Setting_10_Price.Text = dt.Rows(0)("Setting_10_Price").ToString
            T_Setting_15.Text = dt.Rows(0)("Setting_15").ToString
            T_Setting_15_Price.Text = dt.Rows(0)("Setting_15_Price").ToString
            T_Setting_20.Text = dt.Rows(0)("Setting_20").ToString
            T_Setting_20_Price.Text = dt.Rows(0)("Setting_20_Price").ToString
            T_Setting_A20.Text = dt.Rows(0)("Setting_A20").ToString
            T_Setting_A20_Price.Text = dt.Rows(0)("Setting_A20_Price").ToString
            T_Gold_9YG.Text = dt.Rows(0)("Gold_9YG").ToString
            T_Gold_9YG_Price.Text = dt.Rows(0)("Gold_9YG_Price").ToString
            T_Gold_9WG.Text = dt.Rows(0)("Gold_9WG").ToString
            T_Gold_9WG_Price.Text = dt.Rows(0)("Gold_9WG_Price").ToString
            T_Gold_9PRG.Text = dt.Rows(0)("Gold_9PRG").ToString
            T_Gold_9PRG_Price.Text = dt.Rows(0)("Gold_9PRG_Price").ToString
            T_Gold_14YG.Text = dt.Rows(0)("Gold_14YG").ToString
            T_Gold_14YG_Price.Text = dt.Rows(0)("Gold_14YG_Price").ToString
            T_Gold_14WG.Text = dt.Rows(0)("Gold_14WG").ToString
            T_Gold_14WG_Price.Text = dt.Rows(0)("Gold_14WG_Price").ToString
            T_Gold_18YG.Text = dt.Rows(0)("Gold_18YG").ToString
            T_Gold_18YG_Price.Text = dt.Rows(0)("Gold_18YG_Price").ToString
            T_Gold_18WG.Text = dt.Rows(0)("Gold_18WG").ToString
            T_Gold_18WG_Price.Text = dt.Rows(0)("Gold_18WG_Price").ToString
            T_Gold_18PRG.Text = dt.Rows(0)("Gold_18PRG").ToString
            T_Gold_18PRG_Price.Text = dt.Rows(0)("Gold_18PRG_Price").ToString
            T_Gold_Platinum.Text = dt.Rows(0)("Gold_Platinum").ToString
            T_Gold_Platinum_Price.Text = dt.Rows(0)("Gold_Platinum_Price").ToString
            ' The per-metal prices above each fired Cal_Gold_Total_Price. Assigning the stored
            ' total afterwards makes the saved value the one that is shown.
            T_Gold_Total_Price.Text = dt.Rows(0)("Gold_Total_Price").ToString
            T_Notes.Text = dt.Rows(0)("Notes").ToString
            T_Notes_Extra_Cost.Text = dt.Rows(0)("Notes_Extra_Cost").ToString
            T_Notes_Extra_Price.Text = dt.Rows(0)("Notes_Extra_Price").ToString
            T_Remarks.Text = dt.Rows(0)("Notes_Remarks").ToString
            ' Labor, CAD, gold and note assignments above each re-ran Cal_Total_Price. The stored
            ' total written here replaces that result.
            T_FP_Total_Price.Text = dt.Rows(0)("FP_Total_Price").ToString
            ' Setting the discount recomputes T_FP_Grand_Total from the total and discount. The
            ' stored grand total on the next line then replaces it.
            T_FP_Discount.Text = dt.Rows(0)("FP_Discount").ToString
            T_FP_Grand_Total.Text = dt.Rows(0)("FP_Grand_Total").ToString
            T_Total_Stone_Price.Text = dt.Rows(0)("Total_Stone_Price").ToString
            T_Total_stone.Text = dt.Rows(0)("Total_Stone").ToString

        Catch
            ' Close is wrapped in its own Try so that a failure while closing cannot escape the
            ' outer Catch.
            Try
                con.Close()
            Catch

            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Labor, CAD, setting total and gold total all feed the final price, so editing any of them
    ''' rebuilds T_FP_Total_Price at once.
    ''' </summary>
    Private Sub T_Labor_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Price.TextChanged
        Cal_Total_Price()
    End Sub

    Private Sub T_CAD_Price_TextChanged(sender As Object, e As EventArgs) Handles T_CAD_Price.TextChanged
        Cal_Total_Price()
    End Sub

    Private Sub T_Setting_Total_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Setting_Total_Price.TextChanged
        Cal_Total_Price()
    End Sub

    Private Sub T_Gold_Total_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_Total_Price.TextChanged
        Cal_Total_Price()
    End Sub

    ''' <summary>
    ''' Each per-size setting price box feeds the settings total through Cal_Setting_Total_Price.
    ''' </summary>
    Private Sub T_Setting_07_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Setting_07_Price.TextChanged
        Cal_Setting_Total_Price()
    End Sub

    ''' <summary>
    ''' Sums stone, labor, CAD, setting, gold, note extra cost and note extra price into
    ''' T_FP_Total_Price, rounding to 2 places after each addition. For example, stones 120.5, labor
    ''' 30, blank CAD and settings 45.25 give 195.75. T_FP_Grand_Total is not updated here; only the
    ''' discount handler recomputes it.
    ''' </summary>
    Sub Cal_Total_Price()
        Try
            ' Starts from zero so each call rebuilds the sum from all parts instead of adding to
            ' the last result. Blank fields count as zero. A non-numeric field throws, and the
            ' Catch leaves the box empty.
            T_FP_Total_Price.Text = "0"
            ' Each part is added only when its box is non-blank, so a cleared field simply drops
            ' out of the sum.
            If T_Total_Stone_Price.Text <> "" Then
                T_FP_Total_Price.Text = Round(CDbl(T_FP_Total_Price.Text) + CDbl(T_Total_Stone_Price.Text), 2)
            End If

            If T_Labor_Price.Text <> "" Then
                T_FP_Total_Price.Text = Round(CDbl(T_FP_Total_Price.Text) + CDbl(T_Labor_Price.Text), 2)
            End If

            If T_CAD_Price.Text <> "" Then
                T_FP_Total_Price.Text = Round(CDbl(T_FP_Total_Price.Text) + CDbl(T_CAD_Price.Text), 2)
            End If

            If T_Setting_Total_Price.Text <> "" Then
                T_FP_Total_Price.Text = Round(CDbl(T_FP_Total_Price.Text) + CDbl(T_Setting_Total_Price.Text), 2)
            End If

            If T_Gold_Total_Price.Text <> "" Then
                T_FP_Total_Price.Text = Round(CDbl(T_FP_Total_Price.Text) + CDbl(T_Gold_Total_Price.Text), 2)
            End If

            If T_Notes_Extra_Cost.Text <> "" Then
                T_FP_Total_Price.Text = Round(CDbl(T_FP_Total_Price.Text) + CDbl(T_Notes_Extra_Cost.Text), 2)
            End If

            If T_Notes_Extra_Price.Text <> "" Then
                T_FP_Total_Price.Text = Round(CDbl(T_FP_Total_Price.Text) + CDbl(T_Notes_Extra_Price.Text), 2)
            End If
        Catch
            ' A box that CDbl cannot parse sends control here, which clears the total instead of
            ' showing a partial sum.
            T_FP_Total_Price.Text = ""
        End Try
    End Sub

    Private Sub T_Setting_02_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Setting_02_Price.TextChanged
        Cal_Setting_Total_Price()
    End Sub

    Private Sub T_Setting_05_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Setting_05_Price.TextChanged
        Cal_Setting_Total_Price()
    End Sub

    Private Sub T_Setting_A20_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Setting_A20_Price.TextChanged
        Cal_Setting_Total_Price()
    End Sub

    Private Sub T_Setting_20_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Setting_20_Price.TextChanged
        Cal_Setting_Total_Price()
    End Sub

    Private Sub T_Setting_15_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Setting_15_Price.TextChanged
        Cal_Setting_Total_Price()
    End Sub

    Private Sub T_Setting_10_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Setting_10_Price.TextChanged
        Cal_Setting_Total_Price()
    End Sub

    ''' <summary>
    ''' Price is count times the Settings_020 rate, rounded to 2 places, so 3 with a rate of 12.5
    ''' gives 37.5. A blank count leaves the old price in place. A parse failure is swallowed, so
    ''' the price also stays unchanged. The new price then fires the settings total recalculation.
    ''' </summary>
    Private Sub T_Setting_02_TextChanged(sender As Object, e As EventArgs) Handles T_Setting_02.TextChanged
        Try
            If T_Setting_02.Text <> "" Then
                T_Setting_02_Price.Text = Round(CDbl(T_Setting_02.Text) * CDbl(Settings_020), 2)
            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Maps T_Carat to a column name in Range and reads that column for the selected stone from
    ''' Stone_Ranging_Prices into T_Price_Per_Carat. Upper bounds are inclusive and each test only
    ''' runs when the previous one failed. For a Diamond or Champagne stone, 0.45 carat gives Range5
    ''' and 0.195 gives Range3. Any other stone type uses ten wider bands, so 0.45 gives Range2. A
    ''' blank carat does nothing and leaves the previous price per carat.
    ''' </summary>
    Sub Retrieve_Price_Per_Carat()
        Try
            If T_Carat.Text <> "" Then
                'Get the range of the stone price here Check and fill the grid according to the range Exclude Setting releted stones
                If CB_Stone_Type.Text.StartsWith("Diamond") Or CB_Stone_Type.Text = "Champagne" Then
                    'Setting stones fall under all nature stones
                    'for normal stones
                    If CDbl(T_Carat.Text) <= 0.1 Then
                        ' Stone types starting with Diamond, plus Champagne, use these thirteen
                        ' bands. The upper bounds are 0.1, 0.19, 0.29, 0.39, 0.49, 0.69, 0.89,
                        ' 0.99, 1.2, 1.49, 1.79 and 1.99, with everything above going to Range13.
                        Range = "Range1"
                    ElseIf CDbl(T_Carat.Text) <= 0.19 Then
                        Range = "Range2"
                    ElseIf CDbl(T_Carat.Text) <= 0.29 Then
                        Range = "Range3"
                    ElseIf CDbl(T_Carat.Text) <= 0.39 Then
                        Range = "Range4"
                    ElseIf CDbl(T_Carat.Text) <= 0.49 Then
                        Range = "Range5"
                    ElseIf CDbl(T_Carat.Text) <= 0.69 Then
                        Range = "Range6"
                    ElseIf CDbl(T_Carat.Text) <= 0.89 Then
                        Range = "Range7"
                    ElseIf CDbl(T_Carat.Text) <= 0.99 Then
                        Range = "Range8"
                    ElseIf CDbl(T_Carat.Text) <= 1.2 Then
                        Range = "Range9"
                    ElseIf CDbl(T_Carat.Text) <= 1.49 Then
                        Range = "Range10"
                    ElseIf CDbl(T_Carat.Text) <= 1.79 Then
                        Range = "Range11"
                    ElseIf CDbl(T_Carat.Text) <= 1.99 Then
                        Range = "Range12"
                    Else
                        Range = "Range13"
                    End If

                Else
                    'for setting stones not simulated
                    If CDbl(T_Carat.Text) <= 0.2 Then
                        ' All other stone types use ten bands that rise by half a carat after the
                        ' first, with anything above 3.99 going to Range10.
                        Range = "Range1"
                    ElseIf CDbl(T_Carat.Text) <= 0.49 Then
                        Range = "Range2"
                    ElseIf CDbl(T_Carat.Text) <= 0.99 Then
                        Range = "Range3"
                    ElseIf CDbl(T_Carat.Text) <= 1.49 Then
                        Range = "Range4"
                    ElseIf CDbl(T_Carat.Text) <= 1.99 Then
                        Range = "Range5"
                    ElseIf CDbl(T_Carat.Text) <= 2.49 Then
                        Range = "Range6"
                    ElseIf CDbl(T_Carat.Text) <= 2.99 Then
                        Range = "Range7"
                    ElseIf CDbl(T_Carat.Text) <= 3.49 Then
                        Range = "Range8"
                    ElseIf CDbl(T_Carat.Text) <= 3.99 Then
                        Range = "Range9"
                    Else
                        Range = "Range10"
                    End If

                End If

                ' The branches above always set Range whenever carat parsing succeeds, so in
                ' practice this check depends on a stone type being selected.
                If Range <> "" And CB_Stone_Type.Text <> "" Then
                    ' A column name cannot be passed as a parameter, so Range is concatenated into
                    ' the query. Within this method it only ever holds one of the Range1 to
                    ' Range13 literals set above.
                    sql = " Select " & Range & " From  Stone_Ranging_Prices Where Stone_Name = @Stone_Name "

                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Stone_Name", CB_Stone_Type.Text)
                    adp = New SqlClient.SqlDataAdapter(cmd)
                    Dim dt = New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    con.Close()
                    ' Takes the first column of the first row. If no stone matches, this throws,
                    ' the Catch runs, T_Price_Per_Carat keeps its old value and Cal_Stone_Price is
                    ' skipped.
                    T_Price_Per_Carat.Text = dt.Rows(0).ItemArray(0).ToString

                    'Total stone price
                    Cal_Stone_Price()

                End If

            End If

        Catch
            ' A carat that fails to parse throws before the connection opens, so this Close may
            ' also run on an already closed connection.
            Try
                con.Close()
            Catch

            End Try
        End Try
    End Sub

    ''' <summary>
    ''' This handler follows the same count-times-rate rule as T_Setting_02, here using the
    ''' Settings_050 rate. The handlers below use Settings_1, Settings_15, Settings_20 and
    ''' Settings_A20 in the same way.
    ''' </summary>
    Private Sub T_Setting_05_TextChanged(sender As Object, e As EventArgs) Handles T_Setting_05.TextChanged
        Try
            If T_Setting_05.Text <> "" Then
                T_Setting_05_Price.Text = Round(CDbl(T_Setting_05.Text) * CDbl(Settings_050), 2)
            End If
        Catch

        End Try
    End Sub

    Private Sub T_Setting_10_TextChanged(sender As Object, e As EventArgs) Handles T_Setting_10.TextChanged
        Try
            If T_Setting_10.Text <> "" Then
                T_Setting_10_Price.Text = Round(CDbl(T_Setting_10.Text) * CDbl(Settings_1), 2)
            End If
        Catch

        End Try
    End Sub

    Private Sub T_Setting_15_TextChanged(sender As Object, e As EventArgs) Handles T_Setting_15.TextChanged
        Try
            If T_Setting_15.Text <> "" Then
                T_Setting_15_Price.Text = Round(CDbl(T_Setting_15.Text) * CDbl(Settings_15), 2)
            End If
        Catch

        End Try
    End Sub

    Private Sub T_Setting_20_TextChanged(sender As Object, e As EventArgs) Handles T_Setting_20.TextChanged
        Try
            If T_Setting_20.Text <> "" Then
                T_Setting_20_Price.Text = Round(CDbl(T_Setting_20.Text) * CDbl(Settings_20), 2)
            End If
        Catch

        End Try
    End Sub

    Private Sub T_Setting_A20_TextChanged(sender As Object, e As EventArgs) Handles T_Setting_A20.TextChanged
        Try
            If T_Setting_A20.Text <> "" Then
                T_Setting_A20_Price.Text = Round(CDbl(T_Setting_A20.Text) * CDbl(Settings_A20), 2)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' The gold amount is multiplied by the Gold_9YG rate and rounded to 2 places. A blank or
    ''' unparsable amount leaves the price unchanged. Each metal below follows this pattern with its
    ''' own rate field, and each resulting price change fires Cal_Gold_Total_Price.
    ''' </summary>
    Private Sub T_Gold_9YG_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_9YG.TextChanged
        Try
            If T_Gold_9YG.Text <> "" Then
                T_Gold_9YG_Price.Text = Round(CDbl(T_Gold_9YG.Text) * CDbl(Gold_9YG), 2)
            End If
        Catch

        End Try
    End Sub

    Private Sub T_Gold_9WG_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_9WG.TextChanged
        Try
            If T_Gold_9WG.Text <> "" Then
                T_Gold_9WG_Price.Text = Round(CDbl(T_Gold_9WG.Text) * CDbl(Gold_9WG), 2)
            End If
        Catch

        End Try
    End Sub

    Private Sub T_Gold_9PRG_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_9PRG.TextChanged
        Try
            If T_Gold_9PRG.Text <> "" Then
                T_Gold_9PRG_Price.Text = Round(CDbl(T_Gold_9PRG.Text) * CDbl(Gold_9PRG), 2)
            End If
        Catch

        End Try
    End Sub

    Private Sub T_Gold_14YG_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_14YG.TextChanged
        Try
            If T_Gold_14YG.Text <> "" Then
                T_Gold_14YG_Price.Text = Round(CDbl(T_Gold_14YG.Text) * CDbl(Gold_14YG), 2)
            End If
        Catch

        End Try
    End Sub

    Private Sub T_Gold_14WG_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_14WG.TextChanged
        Try
            If T_Gold_14WG.Text <> "" Then
                T_Gold_14WG_Price.Text = Round(CDbl(T_Gold_14WG.Text) * CDbl(Gold_14WG), 2)
            End If
        Catch

        End Try
    End Sub

    Private Sub T_Gold_18YG_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_18YG.TextChanged
        Try
            If T_Gold_18YG.Text <> "" Then
                T_Gold_18YG_Price.Text = Round(CDbl(T_Gold_18YG.Text) * CDbl(Gold_18YG), 2)
            End If
        Catch

        End Try
    End Sub

    Private Sub G_Labor_Enter(sender As Object, e As EventArgs) Handles G_Labor.Enter

    End Sub

    Private Sub T_Gold_18WG_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_18WG.TextChanged
        Try
            If T_Gold_18WG.Text <> "" Then
                T_Gold_18WG_Price.Text = Round(CDbl(T_Gold_18WG.Text) * CDbl(Gold_18WG), 2)
            End If
        Catch

        End Try
    End Sub

    Private Sub T_Gold_18PRG_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_18PRG.TextChanged
        Try
            If T_Gold_18PRG.Text <> "" Then
                T_Gold_18PRG_Price.Text = Round(CDbl(T_Gold_18PRG.Text) * CDbl(Gold_18PRG), 2)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Platinum uses the Platinum_Price rate but is otherwise the same as the gold handlers.
    ''' </summary>
    Private Sub T_Gold_Platinum_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_Platinum.TextChanged
        Try
            If T_Gold_Platinum.Text <> "" Then
                T_Gold_Platinum_Price.Text = Round(CDbl(T_Gold_Platinum.Text) * CDbl(Platinum_Price), 2)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Changing the stone type re-reads the price per carat, because the ranges and table row
    ''' depend on the type.
    ''' </summary>
    Private Sub CB_Stone_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Stone_Type.SelectedIndexChanged
        Retrieve_Price_Per_Carat()
    End Sub

    ''' <summary>
    ''' The note extra cost and note extra price are both added into the final total, so either one
    ''' changing rebuilds it.
    ''' </summary>
    Private Sub T_Notes_Extra_Cost_TextChanged(sender As Object, e As EventArgs) Handles T_Notes_Extra_Cost.TextChanged
        Cal_Total_Price()
    End Sub

    Private Sub T_Notes_Extra_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Notes_Extra_Price.TextChanged
        Cal_Total_Price()
    End Sub

    ''' <summary>
    ''' Grand total is the total minus the discount taken as a percentage of it. A total of 200 with
    ''' a discount of 10 gives 200 - 20 = 180. This runs only when the discount box changes and both
    ''' boxes are non-blank, so later changes to the total alone leave the grand total as it was.
    ''' </summary>
    Private Sub T_FP_Discount_TextChanged(sender As Object, e As EventArgs) Handles T_FP_Discount.TextChanged
        Try
            If T_FP_Total_Price.Text <> "" And T_FP_Discount.Text <> "" Then
                T_FP_Grand_Total.Text = Round(CDbl(T_FP_Total_Price.Text) - CDbl(T_FP_Total_Price.Text) * 0.01 * CDbl(T_FP_Discount.Text), 2)
            End If
        Catch

        End Try
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every per-metal price box feeds the gold total through Cal_Gold_Total_Price.
    ''' </summary>
    Private Sub T_Gold_9YG_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_9YG_Price.TextChanged
        Cal_Gold_Total_Price()
    End Sub

    Private Sub T_Gold_9WG_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_9WG_Price.TextChanged
        Cal_Gold_Total_Price()
    End Sub

    Private Sub T_Gold_9PRG_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_9PRG_Price.TextChanged
        Cal_Gold_Total_Price()
    End Sub

    Private Sub T_Gold_14YG_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_14YG_Price.TextChanged
        Cal_Gold_Total_Price()
    End Sub

    Private Sub T_Gold_14WG_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_14WG_Price.TextChanged
        Cal_Gold_Total_Price()
    End Sub

    Private Sub T_Gold_18YG_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_18YG_Price.TextChanged
        Cal_Gold_Total_Price()
    End Sub

    Private Sub T_Gold_18WG_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_18WG_Price.TextChanged
        Cal_Gold_Total_Price()
    End Sub

    Private Sub T_Gold_18PRG_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_18PRG_Price.TextChanged
        Cal_Gold_Total_Price()
    End Sub

    Private Sub T_Gold_Platinum_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_Platinum_Price.TextChanged
        Cal_Gold_Total_Price()

    End Sub

    ''' <summary>
    ''' Retrieve_Price_Per_Carat already calls Cal_Stone_Price when its lookup succeeds. The extra
    ''' call here makes the stone price follow the stone count even when the lookup is skipped or
    ''' fails.
    ''' </summary>
    Private Sub T_NStones_TextChanged(sender As Object, e As EventArgs) Handles T_NStones.TextChanged
        Retrieve_Price_Per_Carat()
        Cal_Stone_Price()
    End Sub
End Class
