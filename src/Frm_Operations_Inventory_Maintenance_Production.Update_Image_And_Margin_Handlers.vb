' Handlers on the inventory maintenance form that save the two gallery pictures to the current
' Inventory row, resolve the selected category's ID, open the audit log for the current barcode,
' apply a cost uplift, and recompute retail and wholesale selling prices from the margins. They
' share the form-level sql, cmd, adp and con objects. Each database handler opens con itself and
' closes it before returning. Inv_Id identifies the row being edited, and CT_ID receives the
' resolved category ID.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Drawing.Imaging

Partial Public Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form

    Private Sub B_Update_Image_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Update_Image.Click

        ' An empty Inv_Id means no record is loaded, so nothing is written and no message is
        ' shown.
        If Inv_Id = "" Then
            Exit Sub
        End If

        ' Each gallery box is saved on its own; an empty box leaves its column untouched.
        If PB_Gallery1.BackgroundImage IsNot Nothing Then


            sql = " Update Inventory set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
            Dim ms As New IO.MemoryStream
            ' The picture is copied into a new Bitmap for resizing, and both images are disposed
            ' once the JPEG bytes are in the stream.
            Dim BitImage As Bitmap = New Bitmap(PB_Gallery1.BackgroundImage)
            Dim NewImage As Image
            ' Only the value "1" selects the compressing variant with its extra argument of 500;
            ' any other value, blank included, uses the plain resize.
            If Frm_Main.Compress_Images.Trim <> "1" Then
                NewImage = Cls_Other_Functions.ResizeAndPadImage(BitImage, 1.0)
            Else
                NewImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(BitImage, 1.0, 500)
            End If
            ' The image is encoded before the connection opens, so the connection stays open only
            ' for the update itself.
            NewImage.Save(ms, ImageFormat.Jpeg)
            NewImage.Dispose()
            BitImage.Dispose()
            Try
                ' The Finally block closes the shared connection even if the update throws; the
                ' exception still propagates, so the second image and the success message are
                ' skipped.
                con.Open()
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Inv_Id
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
                ms.Dispose()
            End Try
        End If

        ' This block is the same as the first one, but it writes the second gallery box to the
        ' Image_DB2 column.
        If PB_Gallery2.BackgroundImage IsNot Nothing Then


            sql = " Update Inventory set
                            Image_DB2=@Image_DB2
                            Where ID=@ID  "
            Dim ms As New IO.MemoryStream
            Dim BitImage As Bitmap = New Bitmap(PB_Gallery2.BackgroundImage)
            Dim NewImage As Image
            If Frm_Main.Compress_Images.Trim <> "1" Then
                NewImage = Cls_Other_Functions.ResizeAndPadImage(BitImage, 1.0)
            Else
                NewImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(BitImage, 1.0, 500)
            End If
            NewImage.Save(ms, ImageFormat.Jpeg)
            NewImage.Dispose()
            BitImage.Dispose()
            Try
                con.Open()
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Inv_Id
                cmd.Parameters.Add("@Image_DB2", SqlDbType.Image).Value = ms.ToArray
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            ms.Flush()
            ms.Dispose()
        End If

        ' This message appears whenever Inv_Id is set, even if both boxes were empty and nothing
        ' was written.
        Cls_Other_Functions.LocalizedMsgBox("Image Updated Successfully")
    End Sub

    Private Sub CB_Category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Category.SelectedIndexChanged
        Try
            ' The first column of the first matching row becomes CT_ID; if several non-deleted
            ' categories share the name, the first one returned is used.
            sql = " Select ID,Prefix FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = CB_Category.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt_item_group As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_item_group)
            con.Close()
            DG_Temp.DataSource = dt_item_group
            ' When no row matches, Item(0, 0) throws and the Catch sets CT_ID to "", so an empty
            ' CT_ID means the category was not resolved.
            CT_ID = DG_Temp.Item(0, 0).Value.ToString
        Catch
            con.Close()
            CT_ID = ""
        End Try

    End Sub
    Private Sub B_History_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_History.Click
        ' The barcode is pushed into the audit form and its control panel is hidden before the
        ' form is shown, then the load is triggered directly, so the log opens already filtered.
        Frm_Reports_Inventory_Audit_Log.T_S_REF_NUMBER.Text = T_Barcode.Text
        Frm_Reports_Inventory_Audit_Log.P_Control.Visible = False
        Frm_Reports_Inventory_Audit_Log.Show()
        Frm_Reports_Inventory_Audit_Log.B_Load_Click(Nothing, Nothing)
    End Sub
    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub T_COST_MARGING_PERCENTAGE_INCREASE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_COST_MARGING_PERCENTAGE_INCREASE.TextChanged

        ' In "Percentage" mode the input is a percent of the base cost: a base of 200 with 15
        ' gives 200 + 200*0.01*15 = 230. In any other mode it is a fixed amount, which gives 215.
        If Frm_Main.Diamond_PO_COST_Inc_Type = "Percentage" Then
            Try
                If T_COST_MARGING_PERCENTAGE_INCREASE.Text = "" Then
                    T_P_Total_Cost.Text = T_P_TOTAL_COST_BEFORE_UPLIFT.Text
                Else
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
                    T_P_Total_Cost.Text = CDbl(T_P_TOTAL_COST_BEFORE_UPLIFT.Text) + CDbl(T_COST_MARGING_PERCENTAGE_INCREASE.Text)
                End If
            Catch
                T_P_Total_Cost.Text = T_P_TOTAL_COST_BEFORE_UPLIFT.Text
            End Try
        End If

    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Print_Appraisal.Click
        Print_Certificate()
    End Sub
    Private Sub T_P_Margin_Profit_WS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_P_Margin_Profit_WS.TextChanged
        ' Both flags must allow it, so code can fill these fields without setting off a
        ' recalculation.
        If Margin_WS_Text_Change = "1" And Stop_Changes = "0" Then

            ' The empty Catch leaves the prices as they were when parsing fails. If only the
            ' wholesale margin is bad, the retail price may already hold its new, unrounded value.
            Try
                Dim Secondary_Selling_Price_WS As String
                ' The metal value is each equivalent weight times its selling rate. For the
                ' secondary currency, "Multiply" mode divides each rate by LBP_RATE_Buy, and any
                ' other mode multiplies by it.
                If CB_Prices_Secondary_Currency.Checked Then
                    If Frm_Main.Currency_Control = "Multiply" Then
                        Secondary_Selling_Price_WS = CDbl(Equivalent_18K) * (CDbl(Gold_Selling_18K) / CDbl(Frm_Main.LBP_RATE_Buy)) + CDbl(Equivalent_Silver) * (CDbl(Frm_Main.Silver_925_Selling) / CDbl(Frm_Main.LBP_RATE_Buy)) + CDbl(Equivalent_Platinum) * (CDbl(Frm_Main.Platinum_Selling) / CDbl(Frm_Main.LBP_RATE_Buy))
                    Else
                        Secondary_Selling_Price_WS = CDbl(Equivalent_18K) * CDbl(Frm_Main.LBP_RATE_Buy) * CDbl(Gold_Selling_18K) + CDbl(Equivalent_Silver) * CDbl(Frm_Main.Silver_925_Selling) * CDbl(Frm_Main.LBP_RATE_Buy) + CDbl(Equivalent_Platinum) * CDbl(Frm_Main.Platinum_Selling) * CDbl(Frm_Main.LBP_RATE_Buy)
                    End If
                Else
                    Secondary_Selling_Price_WS = CDbl(Equivalent_18K) * CDbl(Gold_Selling_18K) + CDbl(Equivalent_Silver) * CDbl(Frm_Main.Silver_925_Selling) + CDbl(Equivalent_Platinum) * CDbl(Frm_Main.Platinum_Selling)
                End If
                ' When the box is unchecked, the base is Overall_Selling plus the metal value.
                ' When it is checked, the base is T_P_Total_Cost.
                If CB_Fixed_Selling_Price.Checked = False Then

                    ' In "Multiplier" mode a base of 1000 with a margin of 1.5 gives 1500.
                    ' Otherwise the margin is a percent: 1000 + 1000*0.01*20 = 1200.
                    If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                        T_P_Selling_Price.Text = (CDbl(Overall_Selling) + CDbl(Secondary_Selling_Price_WS)) * CDbl(T_P_Margin_Profit.Text)
                        T_P_Selling_Price_WS.Text = (CDbl(Overall_Selling) + CDbl(Secondary_Selling_Price_WS)) * CDbl(T_P_Margin_Profit_WS.Text)
                    Else
                        T_P_Selling_Price.Text = CDbl(Overall_Selling) + CDbl(Secondary_Selling_Price_WS) + (CDbl(Overall_Selling) + CDbl(Secondary_Selling_Price_WS)) * 0.01 * CDbl(T_P_Margin_Profit.Text)
                        T_P_Selling_Price_WS.Text = CDbl(Overall_Selling) + CDbl(Secondary_Selling_Price_WS) + (CDbl(Overall_Selling) + CDbl(Secondary_Selling_Price_WS)) * 0.01 * CDbl(T_P_Margin_Profit_WS.Text)
                    End If

                Else

                    If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                        T_P_Selling_Price.Text = CDbl(T_P_Total_Cost.Text) * CDbl(T_P_Margin_Profit.Text)
                        T_P_Selling_Price_WS.Text = CDbl(T_P_Total_Cost.Text) * CDbl(T_P_Margin_Profit_WS.Text)
                    Else
                        T_P_Selling_Price.Text = CDbl(T_P_Total_Cost.Text) + CDbl(T_P_Total_Cost.Text) * 0.01 * CDbl(T_P_Margin_Profit.Text)
                        T_P_Selling_Price_WS.Text = CDbl(T_P_Total_Cost.Text) + CDbl(T_P_Total_Cost.Text) * 0.01 * CDbl(T_P_Margin_Profit_WS.Text)
                    End If


                End If
                ' Both prices are rounded to two decimals after either branch, and each one is
                ' parsed back from the text just written.
                T_P_Selling_Price.Text = Math.Round(CDbl(T_P_Selling_Price.Text), 2)
                T_P_Selling_Price_WS.Text = Math.Round(CDbl(T_P_Selling_Price_WS.Text), 2)


            Catch

            End Try


        End If


    End Sub

End Class
