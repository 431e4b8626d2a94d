' Recalculates the form's gold price boxes whenever the ounce price changes, and limits a set of
' price boxes to digits, backspace and one decimal point. The price handler combines the typed
' ounce price with shared figures from Frm_Main (the converter in Gold_OZ, the per-karat stock
' values and the ounce uplift and downlift) and with this form's Uplift and Downlift. It fills
' three groups of boxes: selling prices, plain "Real" buying prices and reduced buying prices.
' Karats with no Frm_Main stock value use the fixed factors 333, 417, 667 and 708 instead. Each
' KeyPress filter reads only its own box's text, so the filters share no state and need no call
' order.
Partial Public Class Frm_Setup_Exchange_Rates
    Inherits System.Windows.Forms.Form

''' <summary>
''' Every output is written on each keystroke in the ounce box, so the boxes always show values
''' derived from the current text.
''' </summary>
Private Sub T_Gold_Ounce_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_Ounce_Price.TextChanged
        ' Empty or non-numeric text leaves every output box as it was rather than clearing it or
        ' throwing from CDbl or the implicit conversions below.
        If T_Gold_Ounce_Price.Text <> "" AndAlso IsNumeric(T_Gold_Ounce_Price.Text) Then

            ' Gold_OZ is a String, and the arithmetic below converts it implicitly. If it is
            ' non-empty but not numeric, those multiplications throw.
            Dim Converter As String = Frm_Main.Gold_OZ

            ' An empty converter falls back to 32, so the formulas never multiply by an empty
            ' string.
            If Converter = "" Then

                Converter = "32"

            End If

            ' Selling = ((ounce + Gold_Ounce_Uplift) * Converter * karat factor / 1,000,000) +
            ' Uplift, rounded to 2 places. For example, an ounce of 2000, uplift 10, Converter 32,
            ' factor 333 and Uplift 5 gives 2010*32*333 = 21,418,560, then 21.41856 + 5 = 26.42.
            ' Math.Round rounds exact midpoints to the even digit.
            T_Selling_9K.Text = Math.Round(((CDbl(T_Gold_Ounce_Price.Text) + Frm_Main.Gold_Ounce_Uplift) * Converter * Frm_Main.Stock_Type_9K_Value / 1000000) + Uplift, 2)
            T_Selling_18K.Text = Math.Round(((CDbl(T_Gold_Ounce_Price.Text) + Frm_Main.Gold_Ounce_Uplift) * Converter * Frm_Main.Stock_Type_18K_Value / 1000000) + Uplift, 2)
            ' These four karats take literal factors in place of Frm_Main stock values, so
            ' changing the shared settings does not move them.
            T_Selling_8K.Text = Math.Round(((CDbl(T_Gold_Ounce_Price.Text) + Frm_Main.Gold_Ounce_Uplift) * Converter * (333) / 1000000) + Uplift, 2)
            T_Selling_10K.Text = Math.Round(((CDbl(T_Gold_Ounce_Price.Text) + Frm_Main.Gold_Ounce_Uplift) * Converter * (417) / 1000000) + Uplift, 2)
            T_Selling_16K.Text = Math.Round(((CDbl(T_Gold_Ounce_Price.Text) + Frm_Main.Gold_Ounce_Uplift) * Converter * (667) / 1000000) + Uplift, 2)
            T_Selling_17K.Text = Math.Round(((CDbl(T_Gold_Ounce_Price.Text) + Frm_Main.Gold_Ounce_Uplift) * Converter * (708) / 1000000) + Uplift, 2)
            T_Selling_21K.Text = Math.Round(((CDbl(T_Gold_Ounce_Price.Text) + Frm_Main.Gold_Ounce_Uplift) * Converter * Frm_Main.Stock_Type_21K_Value / 1000000) + Uplift, 2)
            T_Selling_22K.Text = Math.Round(((CDbl(T_Gold_Ounce_Price.Text) + Frm_Main.Gold_Ounce_Uplift) * Converter * Frm_Main.Stock_Type_22K_Value / 1000000) + Uplift, 2)
            T_Selling_14K.Text = Math.Round(((CDbl(T_Gold_Ounce_Price.Text) + Frm_Main.Gold_Ounce_Uplift) * Converter * Frm_Main.Stock_Type_14K_Value / 1000000) + Uplift, 2)
            T_Selling_24K.Text = Math.Round(((CDbl(T_Gold_Ounce_Price.Text) + Frm_Main.Gold_Ounce_Uplift) * Converter * Frm_Main.Stock_Type_24K_Value / 1000000) + Uplift, 2)



            ' The "Real" buying prices apply no uplift or downlift. The ounce text is multiplied
            ' directly and coerced to a number. With 2000, Converter 32 and factor 333: 21,312,000
            ' / 1,000,000 = 21.31.
            T_Buying_9K_Real.Text = Math.Round((T_Gold_Ounce_Price.Text * Converter * Frm_Main.Stock_Type_9K_Value / 1000000), 2)
            T_Buying_18K_Real.Text = Math.Round((T_Gold_Ounce_Price.Text * Converter * Frm_Main.Stock_Type_18K_Value / 1000000), 2)
            T_Buying_8K_Real.Text = Math.Round((T_Gold_Ounce_Price.Text * Converter * (333) / 1000000), 2)
            T_Buying_10K_Real.Text = Math.Round((T_Gold_Ounce_Price.Text * Converter * (417) / 1000000), 2)
            T_Buying_16K_Real.Text = Math.Round((T_Gold_Ounce_Price.Text * Converter * (667) / 1000000), 2)
            T_Buying_17K_Real.Text = Math.Round((T_Gold_Ounce_Price.Text * Converter * (708) / 1000000), 2)
            T_Buying_21K_Real.Text = Math.Round((T_Gold_Ounce_Price.Text * Converter * Frm_Main.Stock_Type_21K_Value / 1000000), 2)
            T_Buying_22K_Real.Text = Math.Round((T_Gold_Ounce_Price.Text * Converter * Frm_Main.Stock_Type_22K_Value / 1000000), 2)
            T_Buying_14K_Real.Text = Math.Round((T_Gold_Ounce_Price.Text * Converter * Frm_Main.Stock_Type_14K_Value / 1000000), 2)
            ' Only this box ignores Converter and the stock value and simply divides the ounce
            ' price by 31.1.
            T_Buying_24K_Real.Text = Math.Round((T_Gold_Ounce_Price.Text / 31.1), 2)

            ' Buying = ((ounce - Gold_Ounce_Downlift) * Converter * factor / 1,000,000) -
            ' Downlift. With 2000, a downlift of 10, Converter 32, factor 333 and Downlift 2:
            ' 1990*32*333 = 21,205,440, then 21.20544 - 2 = 19.21. A large downlift can make the
            ' result negative.
            T_Buying_9K.Text = Math.Round(((T_Gold_Ounce_Price.Text - Frm_Main.Gold_Ounce_Downlift) * Converter * Frm_Main.Stock_Type_9K_Value / 1000000) - Downlift, 2)
            T_Buying_18K.Text = Math.Round(((T_Gold_Ounce_Price.Text - Frm_Main.Gold_Ounce_Downlift) * Converter * Frm_Main.Stock_Type_18K_Value / 1000000) - Downlift, 2)
            T_Buying_21K.Text = Math.Round(((T_Gold_Ounce_Price.Text - Frm_Main.Gold_Ounce_Downlift) * Converter * Frm_Main.Stock_Type_21K_Value / 1000000) - Downlift, 2)
            T_Buying_22K.Text = Math.Round(((T_Gold_Ounce_Price.Text - Frm_Main.Gold_Ounce_Downlift) * Converter * Frm_Main.Stock_Type_22K_Value / 1000000) - Downlift, 2)
            T_Buying_14K.Text = Math.Round(((T_Gold_Ounce_Price.Text - Frm_Main.Gold_Ounce_Downlift) * Converter * Frm_Main.Stock_Type_14K_Value / 1000000) - Downlift, 2)
            T_Buying_24K.Text = Math.Round(((T_Gold_Ounce_Price.Text - Frm_Main.Gold_Ounce_Downlift) * Converter * Frm_Main.Stock_Type_24K_Value / 1000000) - Downlift, 2)

            ' Same reduced-buying formula using the fixed factors. Dividing the product by
            ' 1,000,000 gives the same value as the grouping above.
            T_Buying_8K.Text = Math.Round((((T_Gold_Ounce_Price.Text - Frm_Main.Gold_Ounce_Downlift) * Converter * (333)) / 1000000) - Downlift, 2)
            T_Buying_10K.Text = Math.Round((((T_Gold_Ounce_Price.Text - Frm_Main.Gold_Ounce_Downlift) * Converter * (417)) / 1000000) - Downlift, 2)
            T_Buying_16K.Text = Math.Round((((T_Gold_Ounce_Price.Text - Frm_Main.Gold_Ounce_Downlift) * Converter * (667)) / 1000000) - Downlift, 2)
            T_Buying_17K.Text = Math.Round((((T_Gold_Ounce_Price.Text - Frm_Main.Gold_Ounce_Downlift) * Converter * (708)) / 1000000) - Downlift, 2)

        End If
    End Sub
    ''' <summary>
    ''' Lets a key through only if it is a digit (Char.IsNumber also accepts other Unicode numeric
    ''' characters), backspace (code 8) or '.' (code 46). Setting e.Handled drops the key before it
    ''' reaches the box.
    ''' </summary>
    Private Sub T_Buying_18K_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Buying_18K.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then

            ' A second '.' is refused by checking the existing text. A dot that is currently
            ' selected still blocks typing a new one.
            If e.KeyChar = "." Then

                If T_Buying_18K.Text.IndexOf(".") > -1 Then

                    e.Handled = True
                End If
            End If
        Else

            ' Letters, signs such as '-' and other control keys are all swallowed here.
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Same digit, backspace and single-dot rule as the 18K buying box, checked against this box's
    ''' own text.
    ''' </summary>
    Private Sub T_Buying_21K_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Buying_21K.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then

            If e.KeyChar = "." Then

                If T_Buying_21K.Text.IndexOf(".") > -1 Then

                    e.Handled = True
                End If
            End If
        Else

            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Identical filter for the 14K buying box. Its own Text is tested, so a dot in another box has
    ''' no effect here.
    ''' </summary>
    Private Sub T_Buying_14K_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Buying_14K.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then

            If e.KeyChar = "." Then

                If T_Buying_14K.Text.IndexOf(".") > -1 Then

                    e.Handled = True
                End If
            End If
        Else

            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' The selling box accepts manual edits under the same rule. A later change to the ounce price
    ''' overwrites whatever was typed.
    ''' </summary>
    Private Sub T_Selling_24K_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Selling_24K.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then

            If e.KeyChar = "." Then

                If T_Selling_24K.Text.IndexOf(".") > -1 Then

                    e.Handled = True
                End If
            End If
        Else

            e.Handled = True

        End If
    End Sub


    ''' <summary>
    ''' The calculated 24K real buying box can also be edited by hand with the same key rule.
    ''' </summary>
    Private Sub T_Buying_24K_Real_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Buying_24K_Real.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then

            If e.KeyChar = "." Then

                If T_Buying_24K_Real.Text.IndexOf(".") > -1 Then

                    e.Handled = True
                End If
            End If
        Else

            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Left empty, so values written here by the ounce price handler set off no further work.
    ''' </summary>
    Private Sub T_Buying_24K_Real_TextChanged(sender As Object, e As EventArgs) Handles T_Buying_24K_Real.TextChanged

    End Sub
    ''' <summary>
    ''' Same filter for the reduced 24K buying box, which the ounce handler also overwrites.
    ''' </summary>
    Private Sub T_Buying_24K_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Buying_24K.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then

            If e.KeyChar = "." Then

                If T_Buying_24K.Text.IndexOf(".") > -1 Then

                    e.Handled = True
                End If
            End If
        Else

            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Same single-decimal numeric filter for the 22K selling box.
    ''' </summary>
    Private Sub T_Selling_22K_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Selling_22K.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then

            If e.KeyChar = "." Then

                If T_Selling_22K.Text.IndexOf(".") > -1 Then

                    e.Handled = True
                End If
            End If
        Else

            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Same filter for the 22K real buying box.
    ''' </summary>
    Private Sub T_Buying_22K_Real_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Buying_22K_Real.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then

            If e.KeyChar = "." Then

                If T_Buying_22K_Real.Text.IndexOf(".") > -1 Then

                    e.Handled = True
                End If
            End If
        Else

            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Same filter for the reduced 22K buying box.
    ''' </summary>
    Private Sub T_Buying_22K_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Buying_22K.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then

            If e.KeyChar = "." Then

                If T_Buying_22K.Text.IndexOf(".") > -1 Then

                    e.Handled = True
                End If
            End If
        Else

            e.Handled = True

        End If
    End Sub
    ''' <summary>
    ''' Empty handler, so selling 18K values written by the ounce price handler cause no further
    ''' recalculation.
    ''' </summary>
    Private Sub T_Selling_18K_TextChanged(sender As Object, e As EventArgs) Handles T_Selling_18K.TextChanged

    End Sub
    ''' <summary>
    ''' The silver boxes use the same key rule, but nothing in this code calculates from them.
    ''' </summary>
    Private Sub T_Silver_Ounce_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Silver_Ounce_Price.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then

            If e.KeyChar = "." Then

                If T_Silver_Ounce_Price.Text.IndexOf(".") > -1 Then

                    e.Handled = True
                End If
            End If
        Else

            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Same filter for the 925 silver buying box.
    ''' </summary>
    Private Sub T_Silver_925_Buying_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Silver_925_Buying.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then

            If e.KeyChar = "." Then

                If T_Silver_925_Buying.Text.IndexOf(".") > -1 Then

                    e.Handled = True
                End If
            End If
        Else

            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Same filter for the 925 silver selling box.
    ''' </summary>
    Private Sub T_Silver_925_Selling_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Silver_925_Selling.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then

            If e.KeyChar = "." Then

                If T_Silver_925_Selling.Text.IndexOf(".") > -1 Then

                    e.Handled = True
                End If
            End If
        Else

            e.Handled = True

        End If
    End Sub
End Class
