' Records a new set of exchange rates and metal prices from this setup form. The save handler asks
' for confirmation, checks that every required field is filled, inserts one row into
' Exchange_Rates through the shared sql, cmd and con variables, then closes and asks Frm_Main to
' reload its gold rates. While the user types, TextChanged handlers fill dependent fields:
' platinum prices from the platinum ounce, the gold ounce from a per-gram price or a
' secondary-currency ounce, and silver 925 prices from the silver ounce. These handlers read
' Gold_OZ, purity, the LBP sell rate and Currency_Control from Frm_Main.
Imports System.Data.SqlClient

Partial Public Class Frm_Setup_Exchange_Rates
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Saves the rates. Validation runs only after the user answers Yes, and it tests only for
    ''' empty text. Any failure from the database, such as a value that cannot convert, reaches the
    ''' outer Catch and is shown as a message, with the form left open.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try

            ' These are declared without a type, so they are Object and are compared with vbYes
            ' through late binding.
            Dim Msg, Style, Title, Response
            Msg = "Are you sure you want To Update the Exchange Rate ?"
            ' vbDefaultButton2 makes No the default, so pressing Enter cancels the update.
            Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
            Title = "Confirm Update !"
            Response = Cls_Other_Functions.LocalizedMsgBox(Msg, Style, Title)


            ' The ElseIf chain stops at the first group with a blank field, so each click shows at
            ' most one message and inserts nothing.
            If Response = vbYes Then
                'OK  
                If T_Gold_Ounce_Price.Text = "" Then ' This is a message box or warning to the user
                    Cls_Other_Functions.LocalizedMsgBox("Gold Ounce Rates Is Mandatory", MsgBoxStyle.Information, "")

                ElseIf T_Buying_14K_Real.Text = "" Or T_Buying_9K_Real.Text = "" Or T_Buying_18K_Real.Text = "" Or T_Buying_21K_Real.Text = "" Or T_Buying_22K_Real.Text = "" Or T_Buying_24K_Real.Text = "" Then ' This is a message box or warning to the user
                    Cls_Other_Functions.LocalizedMsgBox("Gold Buying Rates are Mandatory", MsgBoxStyle.Information, "")
                ElseIf T_Buying_14K.Text = "" Or T_Buying_9K.Text = "" Or T_Buying_18K.Text = "" Or T_Buying_21K.Text = "" Or T_Buying_24K.Text = "" Or T_Buying_22K.Text = "" Then ' This is a message box or warning to the user
                    Cls_Other_Functions.LocalizedMsgBox("Gold Buying Rates are Mandatory", MsgBoxStyle.Information, "")

                ElseIf T_Selling_14K.Text = "" Or T_Selling_9K.Text = "" Or T_Selling_18K.Text = "" Or T_Selling_21K.Text = "" Or T_Selling_22K.Text = "" Or T_Selling_24K.Text = "" Then ' This is a message box or warning to the user
                    Cls_Other_Functions.LocalizedMsgBox("Gold Selling Rates are Mandatory", MsgBoxStyle.Information, "")
                ElseIf T_LBP_Buying.Text = "" Or T_LBP_Selling.Text = "" Then ' This is a message box or warning to the user
                    Cls_Other_Functions.LocalizedMsgBox("LBP Rate Is Mandatory", MsgBoxStyle.Information, "")
                ElseIf T_EUR_Buying.Text = "" Or T_EUR_Selling.Text = "" Then ' This is a message box or warning to the user
                    Cls_Other_Functions.LocalizedMsgBox("Eur Rate Is Mandatory", MsgBoxStyle.Information, "")


                ElseIf T_Silver_Ounce_Price.Text = "" Then ' This is a message box or warning to the user
                    Cls_Other_Functions.LocalizedMsgBox("Silver Ounce Is Mandatory", MsgBoxStyle.Information, "")
                ElseIf T_Silver_925_Buying.Text = "" Or T_Silver_925_Selling.Text = "" Then ' This is a message box or warning to the user
                    Cls_Other_Functions.LocalizedMsgBox("Silver prices are Mandatory", MsgBoxStyle.Information, "")
                ElseIf T_Platinum_Buying_Price.Text = "" Or T_Platinum_Selling_Price.Text = "" Then ' This is a message box or warning to the user
                    Cls_Other_Functions.LocalizedMsgBox("Platinum prices are Mandatory", MsgBoxStyle.Information, "")
                Else

                    ' Each confirmed save inserts a new row and does not update an existing one.
                    sql = "insert into Exchange_Rates (Ounce,LBP_Rate_Sell, LBP_Rate_Buy, EUR_Rate_Sell, EUR_Rate_Buy, Gold_Buying_9K,
Gold_Buying_18K, Gold_Buying_21K, Gold_Buying_14K,Gold_Buying_24K,Gold_Buying_22K,
Gold_Buying_9K_Real,Gold_Buying_18K_Real,  Gold_Buying_21K_Real, Gold_Buying_14K_Real, Gold_Buying_24K_Real, Gold_Buying_22K_Real,
Gold_Selling_9K,Gold_Selling_18K, Gold_Selling_21K, Gold_Selling_14K, Gold_Selling_24K, Gold_Selling_22K, Last_Modified, 
Modified_By,Silver_925_Buying,Silver_925_Selling,Silver_Ounce,Platinum_Ounce,Platinum_Buying,Platinum_Selling) values (@Ounce, @LBP_Rate_Sell, @LBP_Rate_Buy,
                @EUR_Rate_Sell, @EUR_Rate_Buy, @Gold_Buying_9K, @Gold_Buying_18K,
                @Gold_Buying_21K, @Gold_Buying_14K, @Gold_Buying_24K,
                @Gold_Buying_22K, @Gold_Buying_9K_Real, @Gold_Buying_18K_Real,
                @Gold_Buying_21K_Real, @Gold_Buying_14K_Real,
                @Gold_Buying_24K_Real, @Gold_Buying_22K_Real, @Gold_Selling_9K, @Gold_Selling_18K,
                @Gold_Selling_21K, @Gold_Selling_14K, @Gold_Selling_24K, @Gold_Selling_22K,
                @Last_Modified, @Modified_By, @Silver_925_Buying,
                @Silver_925_Selling, @Silver_Ounce,
                @Platinum_Ounce, @Platinum_Buying, @Platinum_Selling

                )"

                    cmd = New SqlCommand(sql, con)
                    ' Every value except the timestamp is passed as the raw textbox string.
                    ' AddWithValue therefore sends it as text, and SQL Server converts it to the
                    ' column's type.
                    cmd.Parameters.AddWithValue("@Ounce", T_Gold_Ounce_Price.Text)
                    cmd.Parameters.AddWithValue("@LBP_Rate_Sell", T_LBP_Selling.Text)
                    cmd.Parameters.AddWithValue("@LBP_Rate_Buy", T_LBP_Buying.Text)
                    cmd.Parameters.AddWithValue("@EUR_Rate_Sell", T_EUR_Selling.Text)
                    cmd.Parameters.AddWithValue("@EUR_Rate_Buy", T_EUR_Buying.Text)
                    cmd.Parameters.AddWithValue("@Gold_Buying_9K", T_Buying_9K.Text)
                    cmd.Parameters.AddWithValue("@Gold_Buying_18K", T_Buying_18K.Text)
                    cmd.Parameters.AddWithValue("@Gold_Buying_21K", T_Buying_21K.Text)
                    cmd.Parameters.AddWithValue("@Gold_Buying_14K", T_Buying_14K.Text)
                    cmd.Parameters.AddWithValue("@Gold_Buying_24K", T_Buying_24K.Text)
                    cmd.Parameters.AddWithValue("@Gold_Buying_22K", T_Buying_22K.Text)
                    cmd.Parameters.AddWithValue("@Gold_Buying_9K_Real", T_Buying_9K_Real.Text)
                    cmd.Parameters.AddWithValue("@Gold_Buying_18K_Real", T_Buying_18K_Real.Text)
                    cmd.Parameters.AddWithValue("@Gold_Buying_21K_Real", T_Buying_21K_Real.Text)
                    cmd.Parameters.AddWithValue("@Gold_Buying_14K_Real", T_Buying_14K_Real.Text)
                    cmd.Parameters.AddWithValue("@Gold_Buying_24K_Real", T_Buying_24K_Real.Text)
                    cmd.Parameters.AddWithValue("@Gold_Buying_22K_Real", T_Buying_22K_Real.Text)
                    cmd.Parameters.AddWithValue("@Gold_Selling_9K", T_Selling_9K.Text)
                    cmd.Parameters.AddWithValue("@Gold_Selling_18K", T_Selling_18K.Text)
                    cmd.Parameters.AddWithValue("@Gold_Selling_21K", T_Selling_21K.Text)
                    cmd.Parameters.AddWithValue("@Gold_Selling_14K", T_Selling_14K.Text)
                    cmd.Parameters.AddWithValue("@Gold_Selling_24K", T_Selling_24K.Text)
                    cmd.Parameters.AddWithValue("@Gold_Selling_22K", T_Selling_22K.Text)
                    ' The timestamp is sent as a date value.
                    cmd.Parameters.AddWithValue("@Last_Modified", Now())
                    ' The modifier is read from the login form's user textbox and upper-cased, so
                    ' the same user is recorded the same way whatever case they typed.
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                    cmd.Parameters.AddWithValue("@Silver_925_Buying", T_Silver_925_Buying.Text)
                    cmd.Parameters.AddWithValue("@Silver_925_Selling", T_Silver_925_Selling.Text)
                    cmd.Parameters.AddWithValue("@Silver_Ounce", T_Silver_Ounce_Price.Text)
                    cmd.Parameters.AddWithValue("@Platinum_Ounce", T_Platinum_Ounce_Price.Text)
                    cmd.Parameters.AddWithValue("@Platinum_Buying", T_Platinum_Buying_Price.Text)
                    cmd.Parameters.AddWithValue("@Platinum_Selling", T_Platinum_Selling_Price.Text)
                    ' The Finally closes the connection even if the insert throws. The exception
                    ' still reaches the outer Catch, and because of that the Close and reload
                    ' below are skipped.
                    con.Open()
                    Try
                        cmd.ExecuteNonQuery()
                    Finally
                        con.Close()
                    End Try
                    ' The main form reloads its gold rates only after a successful insert.
                    Me.Close()
                    Frm_Main.Load_Gold_Rates()
                End If
            End If
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

    End Sub

    ''' <summary>
    ''' Closes the form without saving anything.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Derives both platinum prices from the ounce price, using Gold_OZ (or "32" if it is empty)
    ''' and the factor 900/995000. Blank or non-numeric text makes the late-bound multiplication
    ''' throw, and the empty Catch leaves both fields unchanged.
    ''' </summary>
    Private Sub T_Platinum_Ounce_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Platinum_Ounce_Price.TextChanged
        Try

            Dim Gold_OZ As String = Frm_Main.Gold_OZ
            If Gold_OZ = "" Then
                Gold_OZ = "32"
            End If
            ' With ounce 1000 and Gold_OZ 32, this is 1000*32*900 = 28,800,000, divided by 995000
            ' to give 28.944…, which is shown as 28.94. The selling price below uses the same
            ' formula, so the two start out equal.
            T_Platinum_Buying_Price.Text = Math.Round((T_Platinum_Ounce_Price.Text * Gold_OZ * 900) / 995000, 2)

            T_Platinum_Selling_Price.Text = Math.Round((T_Platinum_Ounce_Price.Text * Gold_OZ * 900) / 995000, 2)
        Catch
        End Try

    End Sub

    Private Sub GroupBox3_Enter(sender As Object, e As EventArgs) Handles GroupBox3.Enter

    End Sub

    ''' <summary>
    ''' Converts a per-gram price back to an ounce price. The gram price is scaled by
    ''' 750/Sales_Price_Gram_Purity, then divided by Gold_OZ*Stock_Type_18K_Value/1,000,000. For
    ''' example, with gram 50, purity 750, Gold_OZ 32 and 18K value 750, the divisor is 0.024, so
    ''' the ounce is 2083.33, rounded to 2083.
    ''' </summary>
    Private Sub T_Price_Per_Gram_TextChanged(sender As Object, e As EventArgs) Handles T_Price_Per_Gram.TextChanged
        Try

            Dim Gold_OZ As String = Frm_Main.Gold_OZ
            If Gold_OZ = "" Then
                Gold_OZ = "32"
            End If
            T_Gold_Ounce_Price.Text = Math.Round(((T_Price_Per_Gram.Text * (750 / Frm_Main.Sales_Price_Gram_Purity)) / (Gold_OZ * Frm_Main.Stock_Type_18K_Value / 1000000)), 0)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fills the main gold ounce from a price in the secondary currency. With "Multiply", 2000 at
    ''' rate 1.5 gives 3000; any other setting divides, giving 1333.33. Invalid input is ignored by
    ''' the empty Catch.
    ''' </summary>
    Private Sub T_Gold_Ounce_Price_Secondary_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_Ounce_Price_Secondary.TextChanged
        Try
            If Frm_Main.Currency_Control = "Multiply" Then
                T_Gold_Ounce_Price.Text = Math.Round(T_Gold_Ounce_Price_Secondary.Text * Frm_Main.LBP_RATE_SELL, 2)
            Else
                T_Gold_Ounce_Price.Text = Math.Round(T_Gold_Ounce_Price_Secondary.Text / Frm_Main.LBP_RATE_SELL, 2)
            End If
        Catch

        End Try
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Both silver 925 prices are the ounce price divided by 31.1 and rounded to 2 places. For
    ''' example, 25 becomes 0.8039…, shown as 0.80. Buying and selling start out equal and can then
    ''' be edited separately.
    ''' </summary>
    Private Sub T_Silver_Ounce_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Silver_Ounce_Price.TextChanged
        Try

            Dim Gold_OZ As String = Frm_Main.Gold_OZ
            If Gold_OZ = "" Then
                Gold_OZ = "32"
            End If
            ' silver 31.104

            T_Silver_925_Buying.Text = Math.Round((T_Silver_Ounce_Price.Text / 31.1), 2)

            ' Math.Round with no mode rounds halves to even, so a value exactly halfway between
            ' two cents takes the even one.
            T_Silver_925_Selling.Text = Math.Round((T_Silver_Ounce_Price.Text / 31.1), 2)
        Catch
        End Try

    End Sub
End Class
