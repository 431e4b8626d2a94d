' Turns the scale reading and the pricing inputs on a gold and silver purchase-order form into an
' estimated selling price. Set_Gram_Price must run first: it fills the shared Price field with a
' per-gram figure (per-gram labour plus the metal rate) and stores that rate in
' Selling_Price_Gram. The calling calculation then multiplies Price by the loss-adjusted weight,
' adds fixed labour and applies the margin rule from Frm_Main.Conf_Margin_Profit. TextChanged
' handlers on the labour, loss and margin boxes re-run this chain, and KeyPress handlers limit
' what can be typed into the numeric boxes.
Imports System.IO.Ports
Imports System.Configuration

Partial Public Class Frm_Operations_Gold_Silver_PO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads whatever the scale has sent on comPort1 and shows the filtered weight in T_Weight.
    ''' Setting T_Weight also drives the estimate, since Price is multiplied by T_Weight.Text.
    ''' </summary>
    Public Sub Load_Balance_Connection_NEW()
        Try
            ' The buffer is emptied before reading, so only the text read in this call is
            ' filtered.
            buffer = ""
            buffer += comPort1.ReadExisting()

        Catch ex As Exception

        End Try
        Try
            ' An empty read leaves the displayed weight unchanged instead of passing an empty
            ' string to the filter.
            If buffer <> "" Then
                T_Weight.Text = Cls_Filter_Balance_String.Filter_Balance(buffer)
            End If
        Catch ex As Exception

        End Try
        ' This runs after both Try blocks, so Timer_Scale is re-enabled even when the read or the
        ' filter throws.
        Timer_Scale.Enabled = True
        buffer = ""
    End Sub

    Private Sub DG_Summary_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Summary.CellContentClick

    End Sub
    Private Sub B_Existing_Barcode_Click(sender As Object, e As EventArgs) Handles B_Existing_Barcode.Click
        Frm_PopUp_Existing_Barcode.Receiver = "Gold"
        Frm_PopUp_Existing_Barcode.Show()
    End Sub
    Private Sub T_Labor_Selling_Price_USD_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Selling_Price_USD.TextChanged
        Cal_Selling()
    End Sub
    Private Sub T_Ref_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Ref_Number.TextChanged

    End Sub
    Private Sub CB_Set_Pieces_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Set_Pieces.KeyPress
        ' Only digits and backspace (code 8) reach the box. Pasted text is not checked here.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' This handler handles Platinum and other karats. Fixed labour is added only when it is
    ''' present. A failure here leaves the previous estimate showing.
    ''' </summary>
    Private Sub T_Margin_Profit_Percentage_TextChanged(sender As Object, e As EventArgs) Handles T_Margin_Profit_Percentage.TextChanged
        Try
            If T_Loss_Percentage.Text = "" Then
                T_Loss_Percentage.Text = "0"
            End If
            Set_Gram_Price()

            If Price = "" Then
                Price = "0"
            End If
            ' Weight is raised by the loss percentage. For example, a per-gram Price of 52 with
            ' weight 10 and loss 5 gives 52 × (10 + 10 × 0.01 × 5) = 52 × 10.5 = 546.
            Price = Price * (T_Weight.Text + (T_Weight.Text * 0.01 * T_Loss_Percentage.Text))

            If T_Labor_Selling_Price_Fixed.Text <> "" Then
                Price = CDbl(Price) + CDbl(T_Labor_Selling_Price_Fixed.Text)
            End If
            If Not T_Margin_Profit_Percentage.Text = "" Then
                ' A margin mode other than "Multiplier" or "Percentage" skips both assignments, so
                ' only the reformat below touches the old estimate.
                If Frm_Main.Conf_Margin_Profit.Trim = "Multiplier" Then
                    T_Estimated_Selling_Price.Text = Price * T_Margin_Profit_Percentage.Text
                ElseIf Frm_Main.Conf_Margin_Profit.Trim = "Percentage" Then
                    T_Estimated_Selling_Price.Text = Price + (Price * 0.01 * T_Margin_Profit_Percentage.Text)
                End If
            Else
                T_Estimated_Selling_Price.Text = Price
            End If
            T_Estimated_Selling_Price.Text = Format(T_Estimated_Selling_Price.Text, "Standard")
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the estimate from the current boxes and is the handler most input changes call.
    ''' Unlike the margin handler, an empty fixed-labour box counts as 0, and any failure blanks the
    ''' estimate.
    ''' </summary>
    Public Sub Cal_Selling()
        Try
            Dim Lbr_Price As String
            If T_Loss_Percentage.Text = "" Then
                T_Loss_Percentage.Text = "0"
            End If
            Set_Gram_Price()

            If Price = "" Then
                Price = "0"
            End If
            Lbr_Price = T_Labor_Selling_Price_Fixed.Text
            If Lbr_Price = "" Then
                Lbr_Price = "0"
            End If

            ' The text values are converted implicitly. Continuing the example, 546 plus fixed
            ' labour 20 gives Price 566.
            Price = Price * (T_Weight.Text + (T_Weight.Text * 0.01 * T_Loss_Percentage.Text)) + Lbr_Price

            If Not T_Margin_Profit_Percentage.Text = "" Then
                ' With 566, "Multiplier" and margin 1.5 give 849, while "Percentage" and margin 20
                ' give 566 + 113.2 = 679.2.
                If Frm_Main.Conf_Margin_Profit.Trim = "Multiplier" Then
                    T_Estimated_Selling_Price.Text = Price * T_Margin_Profit_Percentage.Text
                ElseIf Frm_Main.Conf_Margin_Profit.Trim = "Percentage" Then
                    T_Estimated_Selling_Price.Text = Price + (Price * 0.01 * T_Margin_Profit_Percentage.Text)
                End If
            Else
                T_Estimated_Selling_Price.Text = Price
            End If
            T_Estimated_Selling_Price.Text = Format(T_Estimated_Selling_Price.Text, "Standard")
        Catch ex As Exception
            ' A blank estimate shows that the inputs could not be combined, for example when the
            ' weight box is empty or not numeric.
            T_Estimated_Selling_Price.Text = ""
        End Try
    End Sub
    ''' <summary>
    ''' Sets the per-gram Price (labour plus metal rate) and Selling_Price_Gram for the stock type.
    ''' CDbl throws on an empty per-gram labour box, so the caller's Catch skips the whole
    ''' calculation. An unmatched stock type leaves both as they were.
    ''' </summary>
    Private Sub Set_Gram_Price()
        ' Exact karat names are tested before the general "K" branch below, so they use their own
        ' configured rates.
        If CB_Stock_Type.Text = "18K" Then
            Price = CDbl(T_Labor_Selling_Price_USD.Text) + CDbl(Frm_Main.Gold_Selling_18K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_18K
        ElseIf CB_Stock_Type.Text = "14K" Then
            Price = CDbl(T_Labor_Selling_Price_USD.Text) + CDbl(Frm_Main.Gold_Selling_14K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_14K
        ElseIf CB_Stock_Type.Text = "9K" Then
            Price = CDbl(T_Labor_Selling_Price_USD.Text) + CDbl(Frm_Main.Gold_Selling_9K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_9K
        ElseIf CB_Stock_Type.Text = "21K" Then
            Price = CDbl(T_Labor_Selling_Price_USD.Text) + CDbl(Frm_Main.Gold_Selling_21K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_21K
        ElseIf CB_Stock_Type.Text = "22K" Then
            Price = CDbl(T_Labor_Selling_Price_USD.Text) + CDbl(Frm_Main.Gold_Selling_22K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_22K
        ElseIf CB_Stock_Type.Text = "24K" Then
            Price = CDbl(T_Labor_Selling_Price_USD.Text) + CDbl(Frm_Main.Gold_Selling_24K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_24K
        ElseIf CB_Stock_Type.Text.Contains("K") Then
            ' Karats without their own rate are scaled from the 18K rate. For example, "20K" with
            ' an 18K rate of 54 gives 54 × 20 / 18 = 60 per gram, plus per-gram labour.
            ' Selling_Price_Gram still records the 18K rate.
            Dim Karat As String = CB_Stock_Type.Text.Replace("K", "")
            Price = T_Labor_Selling_Price_USD.Text + (Frm_Main.Gold_Selling_18K * CInt(Karat) / 18)
            Selling_Price_Gram = Frm_Main.Gold_Selling_18K
        ElseIf CB_Stock_Type.Text = "Silver" Then
            Price = CDbl(T_Labor_Selling_Price_USD.Text) + CDbl(Frm_Main.Silver_925_Selling)
            Selling_Price_Gram = Frm_Main.Silver_925_Selling
        ElseIf CB_Stock_Type.Text = "Platinum" Then
            Price = CDbl(T_Labor_Selling_Price_USD.Text) + CDbl(Frm_Main.Platinum_Selling)
            Selling_Price_Gram = Frm_Main.Platinum_Selling
        End If
    End Sub
    Private Sub T_Qty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Qty.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_Loss_Percentage_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Loss_Percentage.KeyPress
        ' Digits, backspace (8) and the decimal point (46) are accepted. A second point is
        ' rejected when the text already contains one.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Loss_Percentage.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_Labor_Cost_Price_Fixed_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Labor_Cost_Price_Fixed.KeyPress
        ' This uses the same single-decimal-point rule as the loss box.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Labor_Cost_Price_Fixed.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_Labor_Selling_Price_Fixed_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Labor_Selling_Price_Fixed.KeyPress
        ' This uses the same single-decimal-point rule as the loss box.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Labor_Selling_Price_Fixed.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_Labor_Cost_Price_Fixed_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Cost_Price_Fixed.TextChanged
        ' Fixed cost labour is not part of the estimate formula; this handler only triggers a
        ' recalculation.
        Cal_Selling()
    End Sub
    Private Sub T_Loss_Percentage_TextChanged(sender As Object, e As EventArgs) Handles T_Loss_Percentage.TextChanged
        Cal_Selling()
    End Sub
    Private Sub T_Labor_Selling_Price_Fixed_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Selling_Price_Fixed.TextChanged
        ' For two specific business names, fixed cost labour is derived from fixed selling labour.
        ' For example, selling labour 100 and a configured factor of 0.6 give a cost of 60.
        If Frm_Main.Business_Name.ToString.ToUpper.Contains("MELVEDOR") Or Frm_Main.Business_Name.ToString.ToUpper.Contains("DRARILIN") Then
            If T_Labor_Selling_Price_Fixed.Text <> "" Then
                ' Writing the cost box fires its TextChanged, which calls Cal_Selling once. The
                ' call below then runs it a second time.
                T_Labor_Cost_Price_Fixed.Text = T_Labor_Selling_Price_Fixed.Text * ConfigurationManager.AppSettings.Get("Other Stock Cost Formula")
            End If
        End If

        Cal_Selling()
    End Sub
    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image.Click
        Frm_Capture_Image.Receiver = "Gold PO"
        Frm_Capture_Image.Show()
    End Sub
    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles L_Item_Type.Click

    End Sub
    Private Sub B_Add_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub CB_Item_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Item_Type.SelectedIndexChanged
        ' While Existing_Barcode_Flag is "1", changing the item type keeps the entered fields. Any
        ' other value clears them.
        If Existing_Barcode_Flag <> "1" Then
            Clear_Fields()
        End If
    End Sub
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        Frm_LookUp.Receiver = "Gold PO"
        Frm_LookUp.Show()
    End Sub
End Class
