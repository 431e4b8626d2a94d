' Converts a gold amount entered on the client receipt voucher form into two figures, a gold
' amount and a deducted amount, using stock, fund and downlift values held as strings on Frm_Main.
' trigger_Gold_Cal reads T_G_AMOUNT and CB_Stock_Type and writes T_Amount_Gold and
' T_G_AMOUNT_DEDCUTED. It then rescales the deducted figure by 995 over the main fund value and
' rounds it. The two radio button handlers both pass control to RB_LOAD, and the key press handler
' stops typing into T_Account_USD.
Partial Public Class Frm_Accounts_Client_Receipt_Voucher_995
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing while the downlift value is blank. Otherwise the downlift picks the divisor for
    ''' the deducted figure, 995 or 1000, and the two branches are alike apart from that divisor.
    ''' Each CDbl call throws on non-numeric text, and only the final rounding is guarded.
    ''' </summary>
    Public Sub trigger_Gold_Cal()

        If Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim = "" Then
        Else

            ' Compares the trimmed text, so "0.0" or "00" take the 1000 branch even though they
            ' parse to zero.
            If Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim = "0" Then

                ' Both figures are recomputed only when an amount has been entered. An empty
                ' amount leaves their previous text in place.
                If T_G_AMOUNT.Text <> "" Then
                    If CB_Stock_Type.Text = "" And T_G_AMOUNT.Text = "" Then

                        T_Amount_Gold.Text = T_G_AMOUNT.Text
                        T_G_AMOUNT_DEDCUTED.Text = T_G_AMOUNT.Text
                    Else


                        If CB_Stock_Type.Text = "18K" Then
                            ' The gold figure is the amount times the stock value, divided by the
                            ' main fund value and rounded to 2 places. For example, amount 100,
                            ' stock value 750 and fund value 995 give 75.38.
                            T_Amount_Gold.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * CDbl(Frm_Main.Stock_Type_18K_Value) / CDbl(Frm_Main.Main_Gold_Fund_Type.Trim), 2)

                            ' Subtracts the downlift from the stock value before dividing by 995.
                            ' With downlift 0 the example gives 100*750/995 = 75.38, the same as
                            ' the gold figure.
                            T_G_AMOUNT_DEDCUTED.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * (CDbl(Frm_Main.Stock_Type_18K_Value) - CDbl(Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim)) / 995, 2)

                        ElseIf CB_Stock_Type.Text = "14K" Then
                            T_Amount_Gold.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * CDbl(Frm_Main.Stock_Type_14K_Value) / CDbl(Frm_Main.Main_Gold_Fund_Type.Trim), 2)

                            T_G_AMOUNT_DEDCUTED.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * (CDbl(Frm_Main.Stock_Type_14K_Value) - CDbl(Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim)) / 995, 2)


                        ElseIf CB_Stock_Type.Text = "9K" Then
                            ' 9K has no value of its own and uses half the 18K value, so 750
                            ' becomes 375.
                            T_Amount_Gold.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * ((CDbl(Frm_Main.Stock_Type_18K_Value) / 2)) / CDbl(Frm_Main.Main_Gold_Fund_Type.Trim), 2)

                            T_G_AMOUNT_DEDCUTED.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * (CDbl(Frm_Main.Stock_Type_18K_Value) / 2 - CDbl(Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim)) / 995, 2)


                        ElseIf CB_Stock_Type.Text = "21K" Then
                            T_Amount_Gold.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * CDbl(Frm_Main.Stock_Type_21K_Value) / CDbl(Frm_Main.Main_Gold_Fund_Type.Trim), 2)

                            T_G_AMOUNT_DEDCUTED.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * (CDbl(Frm_Main.Stock_Type_21K_Value) - CDbl(Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim)) / 995, 2)


                        ElseIf CB_Stock_Type.Text = "22K" Then
                            T_Amount_Gold.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * CDbl(Frm_Main.Stock_Type_22K_Value) / CDbl(Frm_Main.Main_Gold_Fund_Type.Trim), 2)

                            T_G_AMOUNT_DEDCUTED.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * (CDbl(Frm_Main.Stock_Type_22K_Value) - CDbl(Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim)) / 995, 2)


                        ElseIf CB_Stock_Type.Text = "24K" Then

                            T_Amount_Gold.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * CDbl(Frm_Main.Stock_Type_24K_Value) / CDbl(Frm_Main.Main_Gold_Fund_Type.Trim), 2)

                            T_G_AMOUNT_DEDCUTED.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * (CDbl(Frm_Main.Stock_Type_24K_Value) - CDbl(Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim)) / 995, 2)


                        ElseIf CB_Stock_Type.Text = "995" Then
                            ' For 995 stock the gold figure is the amount itself, only rounded.
                            ' The deducted figure uses the main fund value where other types use a
                            ' stock value.
                            T_Amount_Gold.Text = Math.Round(CDbl(T_G_AMOUNT.Text), 2)

                            Dim s As String
                            Dim t As String

                            s = Frm_Main.Main_Gold_Fund_Type
                            t = Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim

                            With Frm_Main
                                ' With amount 100, fund value 999.9 and downlift 0 this gives
                                ' 100*999.9/995 = 100.49. The rescale after the branches then
                                ' brings it back to 100.
                                T_G_AMOUNT_DEDCUTED.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * (CDbl(Frm_Main.Main_Gold_Fund_Type) - CDbl(Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim)) / 995, 2)
                            End With

                        End If
                    End If
                End If
            Else


                If T_G_AMOUNT.Text <> "" Then
                    If CB_Stock_Type.Text = "" And T_G_AMOUNT.Text = "" Then

                        T_Amount_Gold.Text = T_G_AMOUNT.Text
                        T_G_AMOUNT_DEDCUTED.Text = T_G_AMOUNT.Text
                    Else


                        If CB_Stock_Type.Text = "18K" Then
                            T_Amount_Gold.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * CDbl(Frm_Main.Stock_Type_18K_Value) / CDbl(Frm_Main.Main_Gold_Fund_Type.Trim), 2)

                            ' Here the divisor is 1000. Amount 100, 18K value 750 and downlift 5
                            ' give 100*745/1000 = 74.5 before the rescale below.
                            T_G_AMOUNT_DEDCUTED.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * (CDbl(Frm_Main.Stock_Type_18K_Value) - CDbl(Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim)) / 1000, 2)

                        ElseIf CB_Stock_Type.Text = "14K" Then
                            T_Amount_Gold.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * CDbl(Frm_Main.Stock_Type_14K_Value) / CDbl(Frm_Main.Main_Gold_Fund_Type.Trim), 2)

                            T_G_AMOUNT_DEDCUTED.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * (CDbl(Frm_Main.Stock_Type_14K_Value) - CDbl(Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim)) / 1000, 2)


                        ElseIf CB_Stock_Type.Text = "9K" Then
                            ' Uses the same half-of-18K rule as the zero-downlift branch.
                            T_Amount_Gold.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * ((CDbl(Frm_Main.Stock_Type_18K_Value) / 2)) / CDbl(Frm_Main.Main_Gold_Fund_Type.Trim), 2)

                            T_G_AMOUNT_DEDCUTED.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * (CDbl(Frm_Main.Stock_Type_18K_Value) / 2 - CDbl(Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim)) / 1000, 2)


                        ElseIf CB_Stock_Type.Text = "21K" Then
                            T_Amount_Gold.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * CDbl(Frm_Main.Stock_Type_21K_Value) / CDbl(Frm_Main.Main_Gold_Fund_Type.Trim), 2)

                            T_G_AMOUNT_DEDCUTED.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * (CDbl(Frm_Main.Stock_Type_21K_Value) - CDbl(Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim)) / 1000, 2)


                        ElseIf CB_Stock_Type.Text = "22K" Then
                            T_Amount_Gold.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * CDbl(Frm_Main.Stock_Type_22K_Value) / CDbl(Frm_Main.Main_Gold_Fund_Type.Trim), 2)

                            T_G_AMOUNT_DEDCUTED.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * (CDbl(Frm_Main.Stock_Type_22K_Value) - CDbl(Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim)) / 1000, 2)


                        ElseIf CB_Stock_Type.Text = "24K" Then

                            T_Amount_Gold.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * CDbl(Frm_Main.Stock_Type_24K_Value) / CDbl(Frm_Main.Main_Gold_Fund_Type.Trim), 2)

                            T_G_AMOUNT_DEDCUTED.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * (CDbl(Frm_Main.Stock_Type_24K_Value) - CDbl(Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim)) / 1000, 2)


                        ElseIf CB_Stock_Type.Text = "995" Then
                            T_Amount_Gold.Text = Math.Round(CDbl(T_G_AMOUNT.Text), 2)

                            Dim s As String
                            Dim t As String

                            s = Frm_Main.Main_Gold_Fund_Type
                            t = Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim

                            With Frm_Main
                                T_G_AMOUNT_DEDCUTED.Text = Math.Round(CDbl(T_G_AMOUNT.Text) * (CDbl(Frm_Main.Main_Gold_Fund_Type) - CDbl(Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim)) / 1000, 2)
                            End With

                        End If
                    End If
                End If
            End If
            ' Runs after either downlift branch and multiplies the deducted figure by 995 over the
            ' main fund value. Continuing the 74.5 example, a fund value of 995 leaves it
            ' unchanged, while 999.9 gives 74.5*995/999.9, about 74.13.
            If Frm_Main.Main_Gold_Fund_Type <> "" And T_G_AMOUNT_DEDCUTED.Text <> "" Then
                T_G_AMOUNT_DEDCUTED.Text = CDbl(T_G_AMOUNT_DEDCUTED.Text) * 995 / CDbl(Frm_Main.Main_Gold_Fund_Type)
            End If

            ' An empty deducted box reaches this point without the rescale. CDbl on empty text
            ' throws, and the empty Catch leaves the box as it is.
            Try
                T_G_AMOUNT_DEDCUTED.Text = Math.Round(CDbl(T_G_AMOUNT_DEDCUTED.Text), 2)
            Catch
            End Try
        End If

    End Sub

    ''' <summary>
    ''' RB_LOAD runs on every CheckedChanged, and that event fires when this button is cleared as
    ''' well as when it is set.
    ''' </summary>
    Private Sub RB_Money_Gold_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Money_Gold.CheckedChanged
        RB_LOAD()
    End Sub

    ''' <summary>
    ''' If both radio buttons share a container, switching from one to the other raises both events
    ''' and runs RB_LOAD twice.
    ''' </summary>
    Private Sub RB_Gold_Cash_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Gold_Cash.CheckedChanged
        RB_LOAD()
    End Sub

    ''' <summary>
    ''' Wired to T_Account_USD despite the method's name. Marking every key press as handled keeps
    ''' typed characters out of the box.
    ''' </summary>
    Private Sub T_Account_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Account_USD.KeyPress
        e.Handled = True
    End Sub


End Class
