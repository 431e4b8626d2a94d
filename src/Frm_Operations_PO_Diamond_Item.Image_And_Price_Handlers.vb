' Event handlers for the diamond purchase-order item form: they load images into two galleries,
' open helper popups with context passed in, and recompute cost, uplift, loss and selling-price
' fields as text boxes change. Most price handlers finish by calling Cal_Labor and Cal_Total, and
' several write into text boxes whose own TextChanged handlers then run further calculations, so
' one edit can cascade. Numeric work parses control text with CDbl and stores results back as
' strings. Most handlers wrap parsing in Try blocks with empty Catch, so bad input leaves the
' previous value in place.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_PO_Diamond_Item
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills properties on the popup's default instance before Show, so the popup sees the
    ''' reference, description and Receiver tag when it opens, with the quantity controls hidden and
    ''' the weight label relabelled.
    ''' </summary>
    Private Sub B_Import_Item_Click(sender As Object, e As EventArgs) Handles BP_Import_Item.Click
        Frm_Popup_Import_Stock.External_Ref_Number = T_External_Ref_Number.Text
        Frm_Popup_Import_Stock.Stock_Description = T_Description.Text
        Frm_Popup_Import_Stock.Receiver = "Diamond PO1"
        Frm_Popup_Import_Stock.L_Weight.Text = "Weight"
        Frm_Popup_Import_Stock.L_QTY.Visible = False
        Frm_Popup_Import_Stock.T_QTY.Visible = False
        Frm_Popup_Import_Stock.Show()

    End Sub

    Private Sub PB_Gallery1_Click(sender As Object, e As EventArgs) Handles PB_Gallery1.Click

    End Sub


    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles BP_Upload_Image.Click
        ' ShowDialog's result is not checked; a cancelled dialog is handled by the Try below.
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()
        Try
            ' If the dialog is cancelled, FileName is empty and FromFile throws. The empty Catch
            ' then leaves the current picture and path in place.
            Using loaded As Image = System.Drawing.Bitmap.FromFile(OpenFileDialog1.FileName)
                ' Copying into new Bitmaps lets the Using block dispose the image loaded from
                ' file, so the file on disk is not left locked by the picture box.
                PB_Gallery1.BackgroundImage = New Bitmap(loaded)
                originalImage = New Bitmap(loaded)
            End Using
            ' Directory and File_Name are set only after the image has loaded, so a failed load
            ' keeps the previous path.
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom

            ' Any pending crop selection is cleared, because it referred to the previous image.
            cropRect = Rectangle.Empty
            isCropMode = False
            PB_Gallery1.Refresh()

        Catch
        End Try


    End Sub

    Private Sub T_Remarks_TextChanged(sender As Object, e As EventArgs) Handles T_Remarks.TextChanged

    End Sub

    ''' <summary>
    ''' Toggling CB_Skip reruns labour and then totals; Cal_Total runs second, so it sees the
    ''' updated labour result.
    ''' </summary>
    Private Sub CB_Skip_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Skip.CheckedChanged
        Cal_Labor()
        Cal_Total()
    End Sub

    Private Sub Label51_Click(sender As Object, e As EventArgs) Handles L_Entry_Date.Click

    End Sub

    Private Sub T_Labor_Gram_A_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Gram_A.TextChanged
        Cal_Labor()
        Cal_Total()
    End Sub

    Private Sub T_Labor_Gram_B_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Gram_B.TextChanged
        Cal_Labor()
        Cal_Total()
    End Sub
    ''' <summary>
    ''' The two capture buttons differ only in the Receiver string handed to Frm_Capture_Image.
    ''' </summary>
    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image.Click
        Frm_Capture_Image.Receiver = "D PO"
        Frm_Capture_Image.Show()
    End Sub

    ''' <summary>
    ''' Computes T_P_Selling_Price from costs, metal equivalents and the margin. Without a fixed
    ''' cost price it prices the metal equivalents at selling rates; with a fixed cost price it
    ''' starts from T_P_Total_Cost. Frm_Main.Conf_Margin_Profit then picks multiplier or percentage.
    ''' </summary>
    Private Sub T_P_Margin_Profit_TextChanged(sender As Object, e As EventArgs) Handles T_P_Margin_Profit.TextChanged

        ' While Trigger_Discount is 0 the handler returns at once, so no selling price is
        ' recomputed.
        If Trigger_Discount = 0 Then
            Exit Sub
        End If
        ' Results are held as Strings and filled through implicit numeric-to-string conversion;
        ' the CDbl calls convert them back.
        Dim Overall_Selling_Value As String = "0"
        Dim Selling_18K_Value As String = Gold_Selling_18K
        If CB_Fixed_Cost_Price.Checked = False Then
            If CB_Prices_Secondary_Currency.Checked = False Then
                ' Each metal amount is multiplied by its selling rate and added to the overall
                ' cost, for example 100 + 2 g × 50 = 200 when silver and platinum are 0.
                Overall_Selling_Value = CDbl(T_P_Overall_Cost.Text) + CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Gold_Selling_18K) + CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Selling) + CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Selling)
            Else
                ' With secondary-currency prices, "Multiply" divides each metal value by
                ' LBP_RATE_SELL; any other setting multiplies by it instead.
                If Frm_Main.Currency_Control = "Multiply" Then
                    Overall_Selling_Value = CDbl(T_P_Overall_Cost.Text) + CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Gold_Selling_18K) / CDbl(Frm_Main.LBP_RATE_SELL) + CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Selling) / CDbl(Frm_Main.LBP_RATE_SELL) + CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Selling) / CDbl(Frm_Main.LBP_RATE_SELL)
                Else
                    Overall_Selling_Value = CDbl(T_P_Overall_Cost.Text) + CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Gold_Selling_18K) * CDbl(Frm_Main.LBP_RATE_SELL) + CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Selling) * CDbl(Frm_Main.LBP_RATE_SELL) + CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Selling) * CDbl(Frm_Main.LBP_RATE_SELL)
                End If


            End If
            ' Adds the cost uplift either as a percentage or as a flat amount, for example 200
            ' with 10 gives 220 as a percentage or 210 as an amount.
            If T_COST_MARGING_PERCENTAGE_INCREASE.Text <> "" Then
                If Frm_Main.Diamond_PO_COST_Inc_Type = "Percentage" Then
                    Overall_Selling_Value = CDbl(Overall_Selling_Value) + CDbl(Overall_Selling_Value) * 0.01 * CDbl(T_COST_MARGING_PERCENTAGE_INCREASE.Text)
                Else
                    Overall_Selling_Value = CDbl(Overall_Selling_Value) + CDbl(T_COST_MARGING_PERCENTAGE_INCREASE.Text)
                End If


            End If

        Else
            ' An empty total cost is written back as "0" so the CDbl calls below do not throw.
            If T_P_Total_Cost.Text = "" Then
                T_P_Total_Cost.Text = "0"
            End If
            Overall_Selling_Value = T_P_Total_Cost.Text
        End If
        ' Metal values are recomputed here using LBP_RATE_Buy, with the same divide-or-multiply
        ' choice as above.
        If CB_Fixed_Cost_Price.Checked = False Then
            Dim Metals_Selling_Value As String
            If CB_Prices_Secondary_Currency.Checked = True Then
                If Frm_Main.Currency_Control = "Multiply" Then
                    Metals_Selling_Value = CDbl(T_P_Equivalent_Gold_18K.Text) * (CDbl(Gold_Selling_18K) / CDbl(Frm_Main.LBP_RATE_Buy)) + CDbl(T_P_Equivalent_Silver_952.Text) * (CDbl(Frm_Main.Silver_925_Selling) / CDbl(Frm_Main.LBP_RATE_Buy)) + CDbl(T_P_Equivalent_Platinum.Text) * (CDbl(Frm_Main.Platinum_Selling) / CDbl(Frm_Main.LBP_RATE_Buy))


                Else
                    Metals_Selling_Value = CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Frm_Main.LBP_RATE_Buy) * CDbl(Gold_Selling_18K) + CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Selling) * CDbl(Frm_Main.LBP_RATE_Buy) + CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Selling) * CDbl(Frm_Main.LBP_RATE_Buy)


                End If

            Else
                Metals_Selling_Value = CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Gold_Selling_18K) + CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Selling) + CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Selling)

            End If

            If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                ' An empty or "0" margin leaves T_P_Selling_Price unchanged in both modes.
                If T_P_Margin_Profit.Text <> "" And T_P_Margin_Profit.Text <> "0" Then
                    ' Multiplier mode scales the sum, for example (300 + 200) × 1.5 = 750. The sum
                    ' uses the class field Overall_Selling plus Metals_Selling_Value.
                    T_P_Selling_Price.Text = ((CDbl(Overall_Selling) + CDbl(Metals_Selling_Value))) * CDbl(T_P_Margin_Profit.Text)
                End If
            Else


                If T_P_Margin_Profit.Text <> "" And T_P_Margin_Profit.Text <> "0" Then
                    T_P_Selling_Price.Text = CDbl(Overall_Selling) + CDbl(Metals_Selling_Value) + (CDbl(Overall_Selling) + CDbl(Metals_Selling_Value)) * 0.01 * CDbl(T_P_Margin_Profit.Text)
                End If


            End If
        Else
            ' With a fixed cost price, if Conf_Margin_Profit is neither "Multiplier" nor
            ' "Percentage", no price is written.
            If Frm_Main.Conf_Margin_Profit = "Multiplier" Then


                If T_P_Margin_Profit.Text <> "" And T_P_Margin_Profit.Text <> "0" Then
                    T_P_Selling_Price.Text = CDbl(Overall_Selling_Value) * CDbl(T_P_Margin_Profit.Text)
                End If
            ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then

                If T_P_Margin_Profit.Text <> "" And T_P_Margin_Profit.Text <> "0" Then
                    ' Percentage mode adds that share, for example 500 + 500 × 20 × 0.01 = 600.
                    T_P_Selling_Price.Text = CDbl(Overall_Selling_Value) + CDbl(Overall_Selling_Value) * CDbl(T_P_Margin_Profit.Text) * 0.01
                End If

            End If


        End If


        ' The price is rounded to 2 decimals, and for one specific Frm_Main.Business_Name value it
        ' is then rounded to a whole number.
        If T_P_Selling_Price.Text <> "" Then
            T_P_Selling_Price.Text = Math.Round(CDbl(T_P_Selling_Price.Text), 2)

            If Frm_Main.Business_Name = "SampleBusiness" Then
                T_P_Selling_Price.Text = Math.Round(CDbl(T_P_Selling_Price.Text), 0)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Both barcode-popup buttons open the same form and differ only in the Receiver tag they set.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Frm_PopUp_Existing_Barcode.Receiver = "Clone Diamond"
        Frm_PopUp_Existing_Barcode.Show()
    End Sub

    ''' <summary>
    ''' The "other" cost boxes affect only the totals, so they skip Cal_Labor.
    ''' </summary>
    Private Sub T_P_Other3_TextChanged(sender As Object, e As EventArgs) Handles T_P_Other3.TextChanged
        Cal_Total()
    End Sub

    Private Sub L_MarginProfit_Click(sender As Object, e As EventArgs) Handles L_MarginProfit.Click

    End Sub

    Private Sub T_P_Other4_TextChanged(sender As Object, e As EventArgs) Handles T_P_Other4.TextChanged
        Cal_Total()
    End Sub

    Private Sub Label42_Click(sender As Object, e As EventArgs) Handles L_External_URL.Click

    End Sub

    ''' <summary>
    ''' Rebuilds the drop-down lists, for example to pick up entries added elsewhere since the form
    ''' opened.
    ''' </summary>
    Private Sub B_Refresh_Click(sender As Object, e As EventArgs) Handles BP_Refresh.Click
        load_drop_down_lists()
    End Sub

    Private Sub T_P_Other6_TextChanged(sender As Object, e As EventArgs) Handles T_P_Other6.TextChanged
        Cal_Total()
    End Sub

    Private Sub T_P_Other7_TextChanged(sender As Object, e As EventArgs) Handles T_P_Other7.TextChanged
        Cal_Total()
    End Sub

    Private Sub T_P_Overall_Cost_TextChanged(sender As Object, e As EventArgs) Handles T_P_Overall_Cost.TextChanged
    End Sub


    ''' <summary>
    ''' Rebuilds T_P_Total_Cost from T_P_TOTAL_COST_BEFORE_UPLIFT on every edit, so the uplift never
    ''' compounds. Empty or non-numeric input resets the total to the pre-uplift value.
    ''' </summary>
    Private Sub T_COST_MARGING_PERCENTAGE_INCREASE_TextChanged(sender As Object, e As EventArgs) Handles T_COST_MARGING_PERCENTAGE_INCREASE.TextChanged

        If Frm_Main.Diamond_PO_COST_Inc_Type = "Percentage" Then
            Try
                If T_COST_MARGING_PERCENTAGE_INCREASE.Text = "" Then
                    T_P_Total_Cost.Text = T_P_TOTAL_COST_BEFORE_UPLIFT.Text
                Else
                    ' Percentage type: 200 with 10 gives 200 + 200 × 0.01 × 10 = 220.
                    T_P_Total_Cost.Text = CDbl(T_P_TOTAL_COST_BEFORE_UPLIFT.Text) + CDbl(T_P_TOTAL_COST_BEFORE_UPLIFT.Text) * 0.01 * CDbl(T_COST_MARGING_PERCENTAGE_INCREASE.Text)
                End If

            Catch
                T_P_Total_Cost.Text = T_P_TOTAL_COST_BEFORE_UPLIFT.Text
            End Try
        Else
            Try
                If T_COST_MARGING_PERCENTAGE_INCREASE.Text = "" Then
                    T_P_Total_Cost.Text = T_P_TOTAL_COST_BEFORE_UPLIFT.Text
                Else
                    ' Any other type adds a flat amount: 200 with 10 gives 210.
                    T_P_Total_Cost.Text = CDbl(T_P_TOTAL_COST_BEFORE_UPLIFT.Text) + CDbl(T_COST_MARGING_PERCENTAGE_INCREASE.Text)
                End If

            Catch
                T_P_Total_Cost.Text = T_P_TOTAL_COST_BEFORE_UPLIFT.Text
            End Try

        End If


    End Sub

    Private Sub P_Loss_Paint(sender As Object, e As PaintEventArgs) Handles P_Loss.Paint

    End Sub

    Private Sub T_Labor_Gram_A_Selling_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Gram_A_Selling.TextChanged
        Cal_Labor()
        Cal_Total()
    End Sub

    Private Sub L_Stones_Selling_Click(sender As Object, e As EventArgs) Handles L_Stones_Selling.Click

    End Sub

    Private Sub T_Virtual_Cost_Price_Increase_TextChanged(sender As Object, e As EventArgs) Handles T_Virtual_Cost_Price_Increase.TextChanged
        Try
            If T_P_Total_Cost.Text <> "" And T_Virtual_Cost_Price_Increase.Text <> "" Then
                ' Virtual cost is total cost raised by the percentage, rounded to 2 decimals and
                ' then up to a whole number, for example 100 with 12.5 gives 112.5 and then 113.
                T_Virtual_Cost_Price.Text = Math.Round(CDbl(T_P_Total_Cost.Text) + CDbl(T_P_Total_Cost.Text) * 0.01 * CDbl(T_Virtual_Cost_Price_Increase.Text), 2)
                T_Virtual_Cost_Price.Text = Math.Ceiling(CDbl(T_Virtual_Cost_Price.Text))
            End If
            ' Both margin handlers are called directly with Nothing arguments to refresh selling
            ' prices. Any exception they raise is swallowed by the Catch below.
            T_P_Margin_Profit_TextChanged(Nothing, Nothing)
            T_P_Margin_Profit_WS_TextChanged(Nothing, Nothing)
        Catch
        End Try
    End Sub

    Private Sub B_Add_To_Existing_Click(sender As Object, e As EventArgs) Handles B_Add_To_Existing.Click
        Frm_PopUp_Existing_Barcode.Receiver = "Existing Diamond"
        Frm_PopUp_Existing_Barcode.Show()

    End Sub

    ''' <summary>
    ''' Converts a per-gram price into T_GOLD_OUNCE, whose own TextChanged handler then recomputes
    ''' the 18K gold rates, labour and totals.
    ''' </summary>
    Private Sub T_Price_Per_Gram_18K_TextChanged(sender As Object, e As EventArgs) Handles T_Price_Per_Gram_18K.TextChanged
        Try
            Dim Gold_OZ As String = Frm_Main.Gold_OZ
            ' An empty Frm_Main.Gold_OZ falls back to "32" here only; the ounce handler below has
            ' no such fallback.
            If Gold_OZ = "" Then
                Gold_OZ = "32"
            End If

            ' Scales the price by 750 over the configured sales purity, then divides by the ounce
            ' factor times the 18K stock value over 1,000,000, and rounds to a whole number.
            T_GOLD_OUNCE.Text = Math.Round(CDbl(T_Price_Per_Gram_18K.Text) * (750 / CDbl(Frm_Main.Sales_Price_Gram_Purity)) / (CDbl(Gold_OZ) * CDbl(Frm_Main.Stock_Type_18K_Value) / 1000000), 0)
        Catch
        End Try
        Exit Sub


    End Sub


    Private Sub B_Capture_Image2_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image2.Click
        Frm_Capture_Image.Receiver = "D PO2"
        Frm_Capture_Image.Show()
    End Sub

    ''' <summary>
    ''' Loss is computed only when both weights are present. A zero gold weight divides to infinity,
    ''' which Math.Round cannot handle, and the exception is not caught here.
    ''' </summary>
    Private Sub T_WEIGHT_BEFORE_LOSS_A_TextChanged(sender As Object, e As EventArgs) Handles T_WEIGHT_BEFORE_LOSS_A.TextChanged

        If T_WEIGHT_BEFORE_LOSS_A.Text <> "" Then
            If T_Weight_Gold_A.Text <> "" Then
                ' The ratio is rounded to 2 decimals before conversion, for example 11 before loss
                ' and 10 after gives 1.1 and then 10%.
                T_Loss_Percentage_A.Text = Math.Round(CDbl(T_WEIGHT_BEFORE_LOSS_A.Text) / CDbl(T_Weight_Gold_A.Text), 2)
                T_Loss_Percentage_A.Text = Math.Round((CDbl(T_Loss_Percentage_A.Text) - 1) * 100, 2)
                ' Production loss is measured against the pre-loss weight: 10 / 11 rounds to 0.91,
                ' giving 9% rather than 9.09%.
                T_LOSS_PROD_A.Text = Math.Round(CDbl(T_Weight_Gold_A.Text) / CDbl(T_WEIGHT_BEFORE_LOSS_A.Text), 2)
                T_LOSS_PROD_A.Text = Math.Round((1 - CDbl(T_LOSS_PROD_A.Text)) * 100, 2)

            End If


        End If

        Exit Sub

    End Sub

    Private Sub B_Upload_Image2_Click(sender As Object, e As EventArgs) Handles BP_Upload_Image2.Click
        OpenFileDialog2.Filter = "Image (*.*) |*.*"
        OpenFileDialog2.ShowDialog()
        Try
            ' Directory2 and File_Name2 are set before loading, so they take the dialog's values
            ' even if loading then fails.
            Directory2 = OpenFileDialog2.FileName
            File_Name2 = OpenFileDialog2.SafeFileName


            Using img2 As Image = System.Drawing.Bitmap.FromFile(Directory2)
                PB_Gallery2.BackgroundImage = New Bitmap(img2)
                PB_Gallery2.BackgroundImageLayout = ImageLayout.Zoom

                ' originalImage is shared with the first gallery, so the last image loaded into
                ' either gallery replaces it, and crop state is reset.
                originalImage = New Bitmap(img2)
            End Using
            cropRect = Rectangle.Empty
            isCropMode = False
            PB_Gallery2.Refresh()

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Requires a category, then makes sure an Inventory_Stone_main row exists before opening the
    ''' gold details form for it.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles B_Gold_Details.Click
        If CB_Category.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Select your category First")
            Exit Sub
        End If

        ' The row is created only once per form state; later clicks reuse the stored Inv_ST_MID.
        If Inv_ST_MID = "" Then
            ' Inserts a placeholder row and returns its new identity in the same batch through
            ' SCOPE_IDENTITY, using the class-level sql, cmd and con.
            sql = "Insert into Inventory_Stone_main (Dummy) values('')  ; SELECT SCOPE_IDENTITY()"
            cmd = New SqlCommand(sql, con)

            con.Open()

            Inv_ST_MID = CStr(cmd.ExecuteScalar())

            con.Close()

        End If
        ' Context is set on the default instance before Show, so the gold details form receives
        ' the stone id, warehouse, barcode and description.
        Frm_Operations_PO_Diamond_Gold_Details.External_Ref_Number = T_External_Ref_Number.Text
        Frm_Operations_PO_Diamond_Gold_Details.Stock_Description = T_Description.Text
        Frm_Operations_PO_Diamond_Gold_Details.Receiver = "Diamond PO"

        Frm_Operations_PO_Diamond_Gold_Details.Inv_ST_MID = Inv_ST_MID
        Frm_Operations_PO_Diamond_Gold_Details.Warehouse = CB_Warehouse.Text
        Frm_Operations_PO_Diamond_Gold_Details.Barcode = L_Reference.Text
        Frm_Operations_PO_Diamond_Gold_Details.Description = T_Description.Text
        Frm_Operations_PO_Diamond_Gold_Details.Show()

    End Sub


    ''' <summary>
    ''' Derives the buying and selling 18K rates from the ounce price; Gold_Selling_18K is the rate
    ''' the margin handler reads.
    ''' </summary>
    Private Sub T_GOLD_OUNCE_TextChanged(sender As Object, e As EventArgs) Handles T_GOLD_OUNCE.TextChanged
        Try
            ' Computed as ounce × Gold_OZ × 18K stock value / 1,000,000, rounded to 2 decimals. A
            ' failure keeps the previous value.
            Gold_Buying_18K_Real = Math.Round(CDbl(T_GOLD_OUNCE.Text) * CDbl(Frm_Main.Gold_OZ) * CDbl(Frm_Main.Stock_Type_18K_Value) / 1000000, 2)
        Catch
        End Try

        ' In its own Try, so a bad uplift setting does not block the buying rate. The selling rate
        ' adds Gold_Ounce_Selling_Uplift to the same product.
        Try
            Gold_Selling_18K = Math.Round(CDbl(T_GOLD_OUNCE.Text) * CDbl(Frm_Main.Gold_OZ) * CDbl(Frm_Main.Stock_Type_18K_Value) / 1000000 + CDbl(Frm_Main.Gold_Ounce_Selling_Uplift), 2)

        Catch
        End Try

        ' Runs even if both conversions failed, using whatever gold rates were stored before.
        Cal_Labor()
        Cal_Total()
    End Sub


    Private Sub T_Labor_Gram_B_Selling_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Gram_B_Selling.TextChanged
        Cal_Labor()
        Cal_Total()
    End Sub

    Private Sub CB_Prices_Secondary_Currency_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Prices_Secondary_Currency.CheckedChanged

    End Sub
End Class
