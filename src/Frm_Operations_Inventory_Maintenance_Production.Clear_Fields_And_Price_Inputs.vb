' Handles the pricing inputs of the production inventory form. It totals the stone value from
' carat times price per carat, resets every entry field, looks up the selected category's ID, and
' recomputes retail and wholesale selling prices when the margin changes. Key-press handlers limit
' numeric boxes to digits, backspace and, where allowed, one decimal point, so typed letters never
' reach the CDbl conversions. Margin_Text_Change is the shared switch: margin key presses and
' Clear_Fields set it to "1" so the margin drives the price, while typing a selling price sets it
' to "0" so the margin handler stops overwriting that price.
Imports Newtonsoft.Json
Imports RestSharp
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form


#Region "Functions"
    ''' <summary>
    ''' Blank carat or price boxes are written back as "0" before conversion, so an empty box counts
    ''' as zero and shows 0 afterwards. Example: main 1.5 ct at 1000, other 0.2 ct at 500, colour
    ''' stones blank gives 1500 + 100 + 0 = 1600.
    ''' </summary>
    Sub Cal_Diamonds_Price()

        If T_MD_Carat.Text = "" Then T_MD_Carat.Text = "0"
        If T_MD_Price_Carat.Text = "" Then T_MD_Price_Carat.Text = "0"
        Dim MD_Carat As Double = CDbl(T_MD_Carat.Text) * CDbl(T_MD_Price_Carat.Text)
        If T_OD_Carat.Text = "" Then T_OD_Carat.Text = "0"
        If T_OD_Price_Carat.Text = "" Then T_OD_Price_Carat.Text = "0"
        Dim OD_Carat As Double = CDbl(T_OD_Carat.Text) * CDbl(T_OD_Price_Carat.Text)
        If T_CS_Carat.Text = "" Then T_CS_Carat.Text = "0"
        If T_CS_Price_Carat.Text = "" Then T_CS_Price_Carat.Text = "0"
        Dim CS_Carat As Double = CDbl(T_CS_Carat.Text) * CDbl(T_CS_Price_Carat.Text)


        ' The sum is stored unrounded as text, so its format follows the current culture's CStr
        ' conversion.
        T_P_Total_Diamond_Stones.Text = CStr(MD_Carat + OD_Carat + CS_Carat)
    End Sub
    ''' <summary>
    ''' Blanks the item identifiers Inv_Id, CT_ID and Migrated_Flag together with the form's text
    ''' boxes and combo boxes, so no value from the previous item stays on screen.
    ''' </summary>
    Sub Clear_Fields()

        Inv_Id = ""

        T_Barcode.Clear()
        T_CS_Stone_Count.Clear()


        T_Description.Clear()
        T_MD_Stone_Count.Clear()
        T_OD_Stone_Count.Clear()

        T_P_Margin_Profit.Clear()
        T_P_Margin_Profit_WS.Clear()
        T_P_Overall_Cost.Clear()
        T_P_Selling_Price.Clear()
        T_P_Selling_Price_WS.Clear()
        T_P_Total_Cost.Clear()
        T_QTY.Clear()

        T_Tagged_Weight_Gold.Clear()
        T_Tagged_Weight_Gold2.Clear()

        CB_Group.Text = ""
        CB_Brand.Text = ""
        CB_Category.Text = ""
        CT_ID = ""

        T_Default_Discount.Clear()
        ' The carat boxes are emptied rather than zeroed; Cal_Diamonds_Price turns them back into
        ' "0" when it next runs.
        T_CS_Carat.Text = ""
        T_MD_Carat.Text = ""
        T_OD_Carat.Text = ""
        CB_Stock_Type.Text = ""
        CB_Stock_Type2.Text = ""
        T_Modified_Qty.Clear()
        Migrated_Flag = ""
        CB_COLOR.Text = ""

        T_External_Ref_Number.Clear()
        T_External_URL.Clear()

        T_MD_Price_Carat.Clear()
        T_OD_Price_Carat.Clear()
        T_CS_Price_Carat.Clear()

        T_MD_Stone_Count.Clear()
        T_OD_Stone_Count.Clear()
        T_CS_Stone_Count.Clear()

        T_MD_Specs.Clear()
        T_OD_Specs.Clear()
        T_CS_Specs.Clear()

        CB_Prefix1.Text = ""
        CB_Prefix2.Text = ""
        CB_Prefix3.Text = ""


        T_Size.Clear()
        T_Virtual_Cost_Price.Clear()
        T_Virtual_Cost_Price_Increase.Clear()

        T_P_Other2.Clear()
        T_P_Other1.Clear()
        T_P_Other3.Clear()
        T_P_Other4.Clear()
        T_P_Other5.Clear()
        T_P_Settings.Clear()
        T_P_Polish.Clear()
        T_P_Total_Labor.Clear()
        T_P_Total_Diamond_Stones.Clear()

        T_Weight.Clear()
        T_Weight_Gold.Clear()
        T_P_Overall_Selling.Clear()
        T_Remarks.Clear()
        T_P_TOTAL_COST_BEFORE_UPLIFT.Clear()
        T_COST_MARGING_PERCENTAGE_INCREASE.Clear()

        T_Dimensions1.Clear()
        T_Dimensions2.Clear()
        T_Dimensions3.Clear()

        T_Appraisal_Details.Clear()
        T_Appraisal_Remarks.Text = ""

        ' Turns margin-driven pricing back on, because T_P_Margin_Profit_TextChanged only
        ' recalculates while Margin_Text_Change is "1", and an earlier typed selling price would
        ' have left it at "0".
        Margin_Text_Change = "1"
        Margin_WS_Text_Change = "1"


    End Sub

#End Region

    ''' <summary>
    ''' Finds the ID of the chosen category among rows of Setup_Category whose delete_flag is '0',
    ''' binding the result to DG_Temp and reading its first cell into S_CT_ID.
    ''' </summary>
    Private Sub CB_S_Category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_S_Category.SelectedIndexChanged
        Try
            sql = " Select ID,Prefix FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()

            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            ' ID is the first selected column, so cell (0, 0) is the first matching row's ID; with
            ' no matching row, reading the cell fails and the Catch leaves S_CT_ID empty.
            S_CT_ID = DG_Temp.Item(0, 0).Value.ToString
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            S_CT_ID = ""
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes both selling prices from the margin boxes, but only while margin-driven pricing
    ''' is on and Stop_Changes is "0".
    ''' </summary>
    Private Sub T_P_Margin_Profit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_P_Margin_Profit.TextChanged
        If Margin_Text_Change = "1" And Stop_Changes = "0" Then


            ' Any failed conversion, such as an empty margin or total-cost box, is swallowed, and
            ' the retail price may already be written when the wholesale line fails.
            Try
                Dim Equivalent_Prices As String

                ' With the secondary currency checked, each metal's selling price is scaled by
                ' Frm_Main.LBP_RATE_Buy. Multiply mode divides by the rate and any other
                ' Currency_Control setting multiplies by it.
                If CB_Prices_Secondary_Currency.Checked = True Then
                    If Frm_Main.Currency_Control = "Multiply" Then
                        Equivalent_Prices = (CDbl(Equivalent_18K) * (CDbl(Gold_Selling_18K) / CDbl(Frm_Main.LBP_RATE_Buy))) + (CDbl(Equivalent_Silver) * (CDbl(Frm_Main.Silver_925_Selling) / CDbl(Frm_Main.LBP_RATE_Buy))) + (CDbl(Equivalent_Platinum) * (CDbl(Frm_Main.Platinum_Selling) / CDbl(Frm_Main.LBP_RATE_Buy)))
                    Else
                        Equivalent_Prices = (CDbl(Equivalent_18K) * CDbl(Frm_Main.LBP_RATE_Buy) * CDbl(Gold_Selling_18K)) + (CDbl(Equivalent_Silver) * CDbl(Frm_Main.Silver_925_Selling) * CDbl(Frm_Main.LBP_RATE_Buy)) + (CDbl(Equivalent_Platinum) * CDbl(Frm_Main.Platinum_Selling) * CDbl(Frm_Main.LBP_RATE_Buy))
                    End If
                Else
                    ' Without the secondary currency, the metal value is each weight equivalent
                    ' times its selling rate, summed: 10 × 60 + 5 × 1 + 0 × 30 = 605.
                    ' Equivalent_Prices is a String, so this Double becomes text and is read back
                    ' with CDbl below.
                    Equivalent_Prices = (CDbl(Equivalent_18K) * CDbl(Gold_Selling_18K)) + (CDbl(Equivalent_Silver) * CDbl(Frm_Main.Silver_925_Selling)) + (CDbl(Equivalent_Platinum) * CDbl(Frm_Main.Platinum_Selling))
                End If


                ' With weight calculations skipped, the metal value drops out and the base is
                ' Overall_Selling alone.
                If Skip_Weight_Calculations = "1" Then
                    Equivalent_Prices = "0"
                End If


                ' Without a fixed selling price, the base is Overall_Selling plus the metal value.
                ' In Multiplier mode the margin multiplies it; otherwise the margin is a percent.
                ' For base 1000 and margin 2.5, that gives 2500 or 1000 + 1000 × 0.01 × 2.5 =
                ' 1025. Wholesale uses the same base with T_P_Margin_Profit_WS.
                If CB_Fixed_Selling_Price.Checked = False Then
                    If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                        T_P_Selling_Price.Text = (CDbl(Overall_Selling) + CDbl(Equivalent_Prices)) * CDbl(T_P_Margin_Profit.Text)
                        T_P_Selling_Price_WS.Text = (CDbl(Overall_Selling) + CDbl(Equivalent_Prices)) * CDbl(T_P_Margin_Profit_WS.Text)
                    Else
                        T_P_Selling_Price.Text = CDbl(Overall_Selling) + CDbl(Equivalent_Prices) + ((CDbl(Overall_Selling) + CDbl(Equivalent_Prices)) * 0.01 * CDbl(T_P_Margin_Profit.Text))
                        T_P_Selling_Price_WS.Text = CDbl(Overall_Selling) + CDbl(Equivalent_Prices) + ((CDbl(Overall_Selling) + CDbl(Equivalent_Prices)) * 0.01 * CDbl(T_P_Margin_Profit_WS.Text))
                    End If
                Else
                    ' With a fixed selling price, the base is T_P_Total_Cost instead and the metal
                    ' value is ignored; the margin rules are the same.
                    If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                        T_P_Selling_Price.Text = CDbl(T_P_Total_Cost.Text) * CDbl(T_P_Margin_Profit.Text)
                        T_P_Selling_Price_WS.Text = CDbl(T_P_Total_Cost.Text) * CDbl(T_P_Margin_Profit_WS.Text)
                    Else
                        T_P_Selling_Price.Text = CDbl(T_P_Total_Cost.Text) + (CDbl(T_P_Total_Cost.Text) * 0.01 * CDbl(T_P_Margin_Profit.Text))
                        T_P_Selling_Price_WS.Text = CDbl(T_P_Total_Cost.Text) + (CDbl(T_P_Total_Cost.Text) * 0.01 * CDbl(T_P_Margin_Profit_WS.Text))
                    End If
                End If
                ' Rounds to two decimals using .NET's default midpoint-to-even rounding.
                T_P_Selling_Price.Text = Math.Round(CDbl(T_P_Selling_Price.Text), 2)
                T_P_Selling_Price_WS.Text = Math.Round(CDbl(T_P_Selling_Price_WS.Text), 2)


            Catch
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Allows digits, backspace and character 46 (the period). A period is refused when the box's
    ''' text already holds one, so at most one decimal point is typed.
    ''' </summary>
    Private Sub CB_MD_Carat_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_MD_Carat.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If CStr(e.KeyChar) = "." Then
                If T_MD_Carat.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If

        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Tagged gold weight follows the same single-decimal digits rule as the carat boxes.
    ''' </summary>
    Private Sub T_Weight_Gold_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Tagged_Weight_Gold.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If CStr(e.KeyChar) = "." Then
                If T_Tagged_Weight_Gold.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If

        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The second tagged gold weight box uses the same rule.
    ''' </summary>
    Private Sub T_Weight_Gold2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Tagged_Weight_Gold2.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If CStr(e.KeyChar) = "." Then
                If T_Tagged_Weight_Gold2.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If

        Else
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Other-stone carats accept digits, backspace and one decimal point.
    ''' </summary>
    Private Sub CB_OD_Carat_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_OD_Carat.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If CStr(e.KeyChar) = "." Then
                If T_OD_Carat.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If

        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Colour-stone carats accept digits, backspace and one decimal point.
    ''' </summary>
    Private Sub CB_CS_Carat_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_CS_Carat.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If CStr(e.KeyChar) = "." Then
                If T_CS_Carat.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If

        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Stone counts are whole numbers, so only digits and backspace pass and the period is refused.
    ''' </summary>
    Private Sub T_MD_Stone_Count_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_MD_Stone_Count.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same whole-number rule for other-stone counts.
    ''' </summary>
    Private Sub T_OD_Stone_Count_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_OD_Stone_Count.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same whole-number rule for colour-stone counts.
    ''' </summary>
    Private Sub T_CS_Stone_Count_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_CS_Stone_Count.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Overall cost accepts digits, backspace and one decimal point, since its TextChanged handler
    ''' recalculates from it.
    ''' </summary>
    Private Sub T_P_Overall_Cost_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_P_Overall_Cost.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If CStr(e.KeyChar) = "." Then
                If T_P_Overall_Cost.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If

        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Any accepted key makes the margin drive the selling price again. The flag is set before the
    ''' period check, so even a refused second period sets it.
    ''' </summary>
    Private Sub T_P_Margin_Profit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_P_Margin_Profit.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            Margin_Text_Change = "1"
            If CStr(e.KeyChar) = "." Then
                If T_P_Margin_Profit.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If

        Else
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Typing a selling price turns margin-driven pricing off, so later margin text changes leave
    ''' the typed price alone until a margin key press or Clear_Fields turns it back on.
    ''' </summary>
    Private Sub T_P_Selling_Price_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_P_Selling_Price.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            Margin_Text_Change = "0"
            If CStr(e.KeyChar) = "." Then
                If T_P_Selling_Price.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If

        Else
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Runs on every text change, including the one Clear_Fields causes when this box held text.
    ''' </summary>
    Private Sub T_P_Overall_Cost_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_P_Overall_Cost.TextChanged
        Cal_Total_Cost()
    End Sub


End Class
