' Converts a price typed in a secondary currency into the main currency, then hands it to another
' form. Each edit to the secondary box recomputes the main price from Frm_Main's buy rate and
' Currency_Control mode. Convert writes that result into the price box of the form named by
' Receiver and closes the popup, so Receiver must be set before Convert is clicked.
Partial Public Class Frm_Popup_Price_Secondary_Currency
    ''' <summary>
    ''' Compared case-sensitively with four fixed strings in B_Convert_Click; any other value,
    ''' including Nothing, makes Convert write nothing and leave the popup open.
    ''' </summary>
    Public Receiver As String
    Private Sub B_Cancel_Click(sender As Object, e As EventArgs) Handles B_Cancel.Click
        Me.Close()

    End Sub

    Private Sub Frm_Popup_Price_Secondary_Currency_Load(sender As Object, e As EventArgs) Handles Me.Load

        T_Secondary_Price.Focus()

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)

        Cls_Other_Functions.ApplyHoverTranslations(Me)

    End Sub

    Private Sub B_Convert_Click(sender As Object, e As EventArgs) Handles B_Convert.Click

        If Receiver = "PO Diamond P1" Then

            ' The text is copied as shown, so an untouched main box passes its current text
            ' through.
            Frm_Operations_PO_Diamond_Item.T_MD_Price_Carat.Text = T_Main_Price.Text

            Me.Close()

        ElseIf Receiver = "PO Diamond P2" Then

            Frm_Operations_PO_Diamond_Item.T_OD_Price_Carat.Text = T_Main_Price.Text

            Me.Close()

        ElseIf Receiver = "PO Diamond P3" Then

            Frm_Operations_PO_Diamond_Item.T_CS_Price_Carat.Text = T_Main_Price.Text

            Me.Close()

        ElseIf Receiver = "PO Gems" Then

            Frm_Operations_PO_Gems.T_Purchase_Price_Carat.Text = T_Main_Price.Text

            Me.Close()

        End If
    End Sub

    Private Sub T_Secondary_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Secondary_Price.TextChanged
        ' Emptying the box, or text that is not a number, leaves the last converted price in place.
        If T_Secondary_Price.Text <> "" AndAlso IsNumeric(T_Secondary_Price.Text) Then
            ' Only the exact value "Multiply" multiplies; anything else divides, e.g. 100 at rate
            ' 8 gives 12.5.
            If Frm_Main.Currency_Control = "Multiply" Then


                T_Main_Price.Text = CDbl(T_Secondary_Price.Text) * CDbl(Frm_Main.LBP_RATE_Buy)
                ' Rounds to three decimals through a text round-trip, e.g. 10 / 3 shows 3.333.
                T_Main_Price.Text = Math.Round(CDbl(T_Main_Price.Text), 3)
            Else


                T_Main_Price.Text = CDbl(T_Secondary_Price.Text) / CDbl(Frm_Main.LBP_RATE_Buy)
                T_Main_Price.Text = Math.Round(CDbl(T_Main_Price.Text), 3)
            End If


        End If
    End Sub
End Class
