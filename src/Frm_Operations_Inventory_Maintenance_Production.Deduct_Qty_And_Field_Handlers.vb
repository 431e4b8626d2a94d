' Runs the production inventory maintenance screen: deducting stock quantity, recalculating costs,
' margins and selling prices as fields change, and opening related forms. The quantity deduction
' reads, updates and audits the Inventory row inside one SQL transaction on the shared connection
' `con`, and can push the new quantity to Shopify before committing. The price handlers share
' form-level values (`Equivalent_18K`, `Overall_Selling`, `Gold_Selling_18K`) and the string flags
' `Margin_Text_Change`, `Margin_WS_Text_Change` and `Stop_Changes`, which decide whether margin
' fields are recomputed from prices. Most actions require a selected item, meaning `Inv_Id` or
' `T_Barcode` is already filled.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.FileIO
Imports Seagull.BarTender.Print
Imports System.IO

Partial Public Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deducts the typed quantity from the selected item: validate, confirm, read the current QTY,
    ''' write QTY minus the typed amount, insert an audit row, optionally sync the website, then
    ''' commit. Confirmation is asked before the barcode and quantity checks, so an empty barcode
    ''' exits without a message after the user answers Yes.
    ''' </summary>
    Private Sub B_Deduct_Qty_Click(sender As Object, e As EventArgs) Handles B_Deduct_Qty.Click

        If Inv_Id = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Item Selection is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        Dim msg = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Add the Modified Qty ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Update !")
        If msg <> vbYes Then
            Exit Sub
        End If
        If T_Barcode.Text = "" Then
            Exit Sub
        End If

        If T_Modified_Qty.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Modified Qty is mandatory")
            Exit Sub
        End If

        Try
            ' A transaction is begun only when this call opens the connection; every command below
            ' is attached to it through `cmd.Transaction`, so all of them commit or roll back
            ' together.
            If con.State = ConnectionState.Closed Then
                con.Open()
                transaction = con.BeginTransaction()
            End If
            ' Reset before the work so the block after `Try` can tell whether the Catch path ran.
            Transaction_Failed = "0"

            sql = " select   QTY
                            From Inventory 
                         Where Id =@Id"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Id", Inv_Id)
            adp = New SqlDataAdapter(cmd)
            Dim dt1020 As DataTable
            dt1020 = New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1020)
            ' If no Inventory row has this Id, `Rows(0)` throws and the Catch rolls everything
            ' back.
            Qty_old = dt1020.Rows(0)("QTY")
            ' Example: stored QTY 10 and typed "3" give "7". A non-integer entry makes `CInt`
            ' throw, which leads to rollback.
            Dim Qty_New As String = CInt(Qty_old) - CInt(T_Modified_Qty.Text)

            sql = " Update Inventory set  QTY=@Qty  Where Id =@Id"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Qty", Qty_New)
            cmd.Parameters.AddWithValue("@Id", Inv_Id)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()


            ' The audit row stores the deducted amount as Qty and the resulting stock as
            ' Stock_Qty, with Source fixed to 'Inventory Deduct' and the date as `Now` converted
            ' to a string in the current culture's format.
            sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,Warehouse,Employee,Remarks,Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Weight_Silver,Weight_Platinum,Stock_Qty) values (  @Cost_Price,@Selling_Price,@Warehouse,@Employee,@Remarks,@Barcode,@Description,@Qty,@Entry_Date,'Inventory Deduct' ,@Weight_Gold,@Weight_Silver,@Weight_Platinum,@Stock_Qty)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Cost_Price", T_P_Total_Cost.Text)
            cmd.Parameters.AddWithValue("@Selling_Price", T_P_Selling_Price.Text)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@Qty", T_Modified_Qty.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Weight_Gold", Equivalent_18K)
            cmd.Parameters.AddWithValue("@Weight_Silver", Equivalent_Silver)
            cmd.Parameters.AddWithValue("@Weight_Platinum", Equivalent_Platinum)
            cmd.Parameters.AddWithValue("@Stock_Qty", Qty_New)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' The website sync runs before `Commit`, so an exception from the Shopify call rolls
            ' back the local deduction. The Boolean it returns is not checked, so a False result
            ' still commits.
            If Frm_Main.Sync_Website_Qty = "1" Then

                If Frm_Main.Website_Integration_URL = "" Or Frm_Main.Website_Integration_key = "" Or Frm_Main.Website_Integration_Secret = "" Then
                    ' Website settings are incomplete, so only the local deduction is committed.
                ElseIf Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
                    ' Shopify is updated only for items that have a variant ID, and it receives
                    ' the new absolute quantity, not the deducted amount.
                    If Not String.IsNullOrEmpty(T_Variant_ID.Text) Then

                        Dim success = Cls_Other_Functions.UpdateVariantQuantity(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, T_Variant_ID.Text, CInt(Qty_New))
                    End If
                ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then
                End If
            End If

            transaction.Commit()
        Catch ex As Exception
            ' Rolls back only when the transaction is still bound to a connection. Closing here
            ' and in Finally leaves `con` closed for the next handler.
            If transaction IsNot Nothing AndAlso transaction.Connection IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            If (con.State = ConnectionState.Open) Then
                con.Close()
            End If
        End Try


        ' On success the form is cleared and the search re-run, so the grid shows the new
        ' quantity.
        If Transaction_Failed = "0" Then
            Cls_Other_Functions.LocalizedMsgBox("Inventory Item updated Successfully", MsgBoxStyle.Information, "")
            Clear_Fields()
            B_Search_Click(Nothing, Nothing)
        End If

    End Sub

    Private Sub T_CS_Carat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles T_CS_Carat.SelectedIndexChanged

        Cal_Diamonds_Price()
    End Sub

    ''' <summary>
    ''' Accepts digits, backspace (8) and '.' (46), and rejects a second '.'. `Char.IsNumber` also
    ''' accepts non-ASCII numerals. Pasted text does not raise KeyPress, so it is not filtered.
    ''' </summary>
    Private Sub T_Weight_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Weight.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' This handler and each cost-component handler below recompute the total cost on every
    ''' keystroke by calling `Cal_Total_Cost`.
    ''' </summary>
    Private Sub T_P_Total_Labor_TextChanged(sender As Object, e As EventArgs) Handles T_P_Total_Labor.TextChanged
        Cal_Total_Cost()
    End Sub

    Private Sub T_P_Total_Diamond_Stones_TextChanged(sender As Object, e As EventArgs) Handles T_P_Total_Diamond_Stones.TextChanged
        Cal_Total_Cost()
    End Sub

    Private Sub T_P_Settings_TextChanged(sender As Object, e As EventArgs) Handles T_P_Settings.TextChanged
        Cal_Total_Cost()
    End Sub

    Private Sub T_P_Polish_TextChanged(sender As Object, e As EventArgs) Handles T_P_Polish.TextChanged
        Cal_Total_Cost()
    End Sub

    Private Sub T_P_Other1_TextChanged(sender As Object, e As EventArgs) Handles T_P_Other1.TextChanged
        Cal_Total_Cost()
    End Sub

    Private Sub T_P_Other3_TextChanged(sender As Object, e As EventArgs) Handles T_P_Other3.TextChanged
        Cal_Total_Cost()
    End Sub

    Private Sub T_P_Other4_TextChanged(sender As Object, e As EventArgs) Handles T_P_Other4.TextChanged
        Cal_Total_Cost()
    End Sub

    Private Sub T_P_Other5_TextChanged(sender As Object, e As EventArgs) Handles T_P_Other5.TextChanged
        Cal_Total_Cost()
    End Sub

    Private Sub P_Normal_Paint(sender As Object, e As PaintEventArgs) Handles P_Normal.Paint

    End Sub

    Private Sub P_Production_Paint(sender As Object, e As PaintEventArgs) Handles P_Production.Paint

    End Sub

    Private Sub T_P_Other6_TextChanged(sender As Object, e As EventArgs) Handles T_P_Other6.TextChanged
        Cal_Total_Cost()
    End Sub

    Private Sub T_P_Other7_TextChanged(sender As Object, e As EventArgs) Handles T_P_Other7.TextChanged
        Cal_Total_Cost()
    End Sub

    Private Sub PB_Gallery2_Click(sender As Object, e As EventArgs) Handles PB_Gallery2.Click

    End Sub

    ''' <summary>
    ''' The dialog result is not checked. On Cancel, `FileName` is empty and `Image.FromFile`
    ''' throws, which the empty Catch swallows and leaves the previous image in place. A loaded
    ''' image also resets the crop rectangle and crop mode.
    ''' </summary>
    Private Sub B_Upload_Image2_Click(sender As Object, e As EventArgs) Handles BP_Upload_Image2.Click

        OpenFileDialog2.Filter = "Image (*.*) |*.*"
        OpenFileDialog2.ShowDialog()

        Try
            Directory2 = OpenFileDialog2.FileName
            File_Name2 = OpenFileDialog2.SafeFileName
            PB_Gallery2.BackgroundImage = Image.FromFile(Directory2)
            PB_Gallery2.BackgroundImageLayout = ImageLayout.Zoom

            originalImage = Load_Image_Copy(Directory2)
            cropRect = Rectangle.Empty
            isCropMode = False
            PB_Gallery2.Refresh()
        Catch
        End Try

    End Sub

    Private Sub T_Cost_Raw_Material_TextChanged(sender As Object, e As EventArgs) Handles T_Cost_Raw_Material.TextChanged

    End Sub

    ''' <summary>
    ''' Cell 0 is left empty, the barcode goes in cell 1 and the external reference in cell 2. Focus
    ''' returns to the external field for quick repeated entry.
    ''' </summary>
    Private Sub B_Add_Multiple_Barcode_Click(sender As Object, e As EventArgs) Handles BP_Add_Multiple_Barcode.Click

        Dim row As New DataGridViewRow
        row.CreateCells(DG_Catalog_Barcodes)
        row.Cells(1).Value = T_Filter_Barcode.Text
        row.Cells(2).Value = T_Filter_External.Text

        DG_Catalog_Barcodes.Rows.Add(row)
        T_Filter_Barcode.Clear()
        T_Filter_External.Clear()
        T_Filter_External.Focus()
    End Sub

    Private Sub T_Filter_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_Filter_Barcode.TextChanged

    End Sub

    ''' <summary>
    ''' A click on any cell's content removes the first selected row, which may not be the row that
    ''' was clicked.
    ''' </summary>
    Private Sub DG_Catalog_Barcodes_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Catalog_Barcodes.CellContentClick

        Try
            If DG_Catalog_Barcodes.SelectedRows.Count > 0 Then
                Dim selectedRow As DataGridViewRow = DG_Catalog_Barcodes.SelectedRows(0)
                DG_Catalog_Barcodes.Rows.Remove(selectedRow)
            End If
        Catch
        End Try

    End Sub

    Private Sub T_Filter_External_TextChanged(sender As Object, e As EventArgs) Handles T_Filter_External.TextChanged

    End Sub

    Private Sub B_Capture_Image2_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image2.Click

        Frm_Capture_Image.Receiver = "Diamond M2"
        Frm_Capture_Image.Show()
    End Sub

    Private Sub L_Search_By_Stone_Click(sender As Object, e As EventArgs) Handles L_Search_By_Stone.Click

    End Sub

    Private Sub Button2_Click_2(sender As Object, e As EventArgs) Handles Button2.Click

        Frm_LookUp.Receiver = "Inventory Diamond Maintenance Supplier Change"
        Frm_LookUp.Show()
    End Sub

    Private Sub T_S_External_Ref_Number_TextChanged(sender As Object, e As EventArgs) Handles T_S_External_Ref_Number.TextChanged

    End Sub

    ''' <summary>
    ''' A change to the pre-uplift cost re-runs the three margin/price handlers directly, passing
    ''' Nothing for sender and e.
    ''' </summary>
    Private Sub T_P_TOTAL_COST_BEFORE_UPLIFT_TextChanged(sender As Object, e As EventArgs) Handles T_P_TOTAL_COST_BEFORE_UPLIFT.TextChanged
        T_COST_MARGING_PERCENTAGE_INCREASE_TextChanged(Nothing, Nothing)
        T_P_Margin_Profit_TextChanged(Nothing, Nothing)
        T_P_Margin_Profit_WS_TextChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Derives the wholesale margin from the wholesale price and the total cost, but only while
    ''' both guard flags are "0". `T_Gold_Ounce_TextChanged` sets `Margin_WS_Text_Change` to "1", so
    ''' prices written there do not overwrite the margin. Example: price 150 and cost 100 give 1.5
    ''' in Multiplier mode and (1.5 - 1) / 0.01 = 50 otherwise.
    ''' </summary>
    Private Sub T_P_Selling_Price_WS_TextChanged(sender As Object, e As EventArgs) Handles T_P_Selling_Price_WS.TextChanged

        If Margin_WS_Text_Change = "0" And Stop_Changes = "0" Then

            Try
                ' The guard tests the retail selling price, not the wholesale one. Any non-numeric
                ' text throws and is swallowed, leaving the margin unchanged.
                If Not CDbl(T_P_Total_Cost.Text) = 0 And Not CDbl(T_P_Selling_Price.Text) = 0 Then
                    If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                        T_P_Margin_Profit_WS.Text = T_P_Selling_Price_WS.Text / T_P_Total_Cost.Text
                    Else
                        T_P_Margin_Profit_WS.Text = ((T_P_Selling_Price_WS.Text / T_P_Total_Cost.Text) - 1) / 0.01
                    End If
                    T_P_Margin_Profit_WS.Text = Math.Round(CDbl(T_P_Margin_Profit_WS.Text), 2)
                End If
            Catch
            End Try
        End If


    End Sub

    ''' <summary>
    ''' Writes the supplier `S_ID` to the selected item outside any transaction. The connection is
    ''' closed first, with errors ignored, so that `Open` does not fail on an already-open
    ''' connection.
    ''' </summary>
    Public Sub Update_Supplier()
        Try
            con.Close()
        Catch
        End Try

        sql = "Update Inventory Set S_ID=@S_ID where ID=@ID "
        con.Open()
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@S_ID", S_ID)
        cmd.Parameters.AddWithValue("@ID", Inv_Id)
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Supplier Changed Successfully")
        Clear_Fields()
        ' The grid is reloaded only when the main form's setting is "1". Otherwise the fields are
        ' just cleared.
        If Frm_Main.Load_Grid_After_Inventory_Maintenance = "1" Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    Public Sub B_PRINT_ITEM_DETAILS_Click(sender As Object, e As EventArgs) Handles B_PRINT_ITEM_DETAILS.Click
        ' The details sheet is built only for items that already have a stone-main id.
        If Not Inv_ST_MID = "" Then
            Create_Item_Details_Sheet()
        End If
    End Sub

    Private Sub CB_Skip_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Skip.CheckedChanged
        Cal_Total_Cost()
    End Sub

    Private Sub CB_Group_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Group.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Virtual cost = cost × (1 + increase / 100), rounded to 2 decimals and then raised to the
    ''' next whole number. Example: 199.99 with 10 gives 219.989, then 219.99, then 220.
    ''' </summary>
    Private Sub T_Virtual_Cost_Price_Increase_TextChanged(sender As Object, e As EventArgs) Handles T_Virtual_Cost_Price_Increase.TextChanged
        Try
            If Not T_P_Total_Cost.Text = "" And Not T_Virtual_Cost_Price_Increase.Text = "" Then
                T_Virtual_Cost_Price.Text = Math.Round(T_P_Total_Cost.Text + (T_P_Total_Cost.Text * 0.01 * T_Virtual_Cost_Price_Increase.Text), 2)
                T_Virtual_Cost_Price.Text = Math.Ceiling(CDbl(T_Virtual_Cost_Price.Text))
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Computes two loss percentages from the weight before loss (B) and the gold weight (G),
    ''' rounding the ratio before scaling. Example: B = 110 and G = 100 give T_Loss = (1.10 - 1) ×
    ''' 100 = 10, and T_LOSS_PROD_A = (1 - 0.91) × 100 = 9, because 100 / 110 is first rounded to
    ''' 0.91.
    ''' </summary>
    Private Sub T_WEIGHT_BEFORE_LOSS_A_TextChanged(sender As Object, e As EventArgs) Handles T_WEIGHT_BEFORE_LOSS_A.TextChanged

        If Not T_WEIGHT_BEFORE_LOSS_A.Text = "" Then
            If Not T_Weight_Gold.Text = "" Then
                Try
                    T_Loss.Text = Math.Round(T_WEIGHT_BEFORE_LOSS_A.Text / T_Weight_Gold.Text, 2)
                    T_Loss.Text = Math.Round((T_Loss.Text - 1) * 100, 2)

                    T_LOSS_PROD_A.Text = Math.Round(T_Weight_Gold.Text / T_WEIGHT_BEFORE_LOSS_A.Text, 2)
                    T_LOSS_PROD_A.Text = Math.Round((1 - T_LOSS_PROD_A.Text) * 100, 2)
                Catch
                End Try
            End If
        End If

    End Sub

    Private Sub T_P_Overall_Selling_TextChanged(sender As Object, e As EventArgs) Handles T_P_Overall_Selling.TextChanged

    End Sub

    ''' <summary>
    ''' Supplier adjustment can be used only when the cost price is fixed and
    ''' `Initial_Fixed_Cost_Price` is "1". Otherwise it is both disabled and unchecked, so no stale
    ''' tick remains.
    ''' </summary>
    Private Sub CB_Fixed_Cost_Price_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Fixed_Cost_Price.CheckedChanged
        If CB_Fixed_Cost_Price.Checked And Initial_Fixed_Cost_Price = "1" Then
            CB_Supplier_Adjustment.Enabled = True
        Else
            CB_Supplier_Adjustment.Enabled = False
            CB_Supplier_Adjustment.Checked = False
        End If
    End Sub

    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles B_Gold_Details.Click

        If T_Barcode.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Select the Item First")
            Exit Sub
        End If

        ' Without a stone-main id, an empty Inventory_Stone_main row is inserted and its new
        ' identity is taken from `SCOPE_IDENTITY`, so that the gold details form has a key to
        ' attach rows to. This insert uses no transaction.
        If Inv_ST_MID = "" Or Inv_ST_MID.Trim = "0" Then
            sql = "Insert into Inventory_Stone_main (Dummy) values('')  ; SELECT SCOPE_IDENTITY()"
            cmd = New SqlCommand(sql, con)
            con.Open()
            Inv_ST_MID = cmd.ExecuteScalar()
            con.Close()
        End If

        ' The item context is copied into the details form's members before `Show`, so it is
        ' available when that form opens.
        Frm_Operations_PO_Diamond_Gold_Details.External_Ref_Number = T_External_Ref_Number.Text
        Frm_Operations_PO_Diamond_Gold_Details.Stock_Description = T_Description.Text

        Frm_Operations_PO_Diamond_Gold_Details.Receiver = "Maintenance"
        Frm_Operations_PO_Diamond_Gold_Details.Inv_ST_MID = Inv_ST_MID
        Frm_Operations_PO_Diamond_Gold_Details.Warehouse = CB_Warehouse.Text
        Frm_Operations_PO_Diamond_Gold_Details.Barcode = T_Barcode.Text
        Frm_Operations_PO_Diamond_Gold_Details.Description = T_Description.Text
        Frm_Operations_PO_Diamond_Gold_Details.Show()


    End Sub
    Private Sub B_Shopify_Add_Multiple_Variants_Click(sender As Object, e As EventArgs) Handles BP_Shopify_Add_Multiple_Variants.Click

        If T_Barcode.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Select your Barcode first")
            Exit Sub
        End If

        ' The multiple-variants form needs both a selected barcode and an existing product ID, and
        ' it receives the stock id, barcode and product id.
        If T_Product_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("You should alteast Have one Product ID filled")
            Exit Sub
        End If

        Frm_Shopify_Multiple_Variants.Stock_ID = Inv_Id
        Frm_Shopify_Multiple_Variants.Barcode = T_Barcode.Text
        Frm_Shopify_Multiple_Variants.T_PRODUCT_ID.Text = T_Product_ID.Text
        Frm_Shopify_Multiple_Variants.Show()

    End Sub

    Private Sub T_Gold_Ounce_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_Ounce.TextChanged

        Try
            ' 18K buying price = ounce price × `Gold_OZ` × `Stock_Type_18K_Value` / 1,000,000,
            ' rounded to 2 decimals. The selling price adds `Gold_Ounce_Selling_Uplift` before
            ' rounding. A conversion error leaves the previous value.
            Gold_Buying_18K_Real = Math.Round(T_Gold_Ounce.Text * Frm_Main.Gold_OZ * Frm_Main.Stock_Type_18K_Value / 1000000, 2)
        Catch
        End Try

        Try
            Gold_Selling_18K = Math.Round(T_Gold_Ounce.Text * Frm_Main.Gold_OZ * Frm_Main.Stock_Type_18K_Value / 1000000 + Frm_Main.Gold_Ounce_Selling_Uplift, 2)
        Catch
        End Try
        ' These flags are set before prices are written below, so the margin handlers keep the
        ' current margins instead of recalculating them. Nothing in this method resets them to
        ' "0".
        Margin_WS_Text_Change = "1"
        Margin_Text_Change = "1"

        Dim Gold_Total_Selling As String

        ' Runs before the selling price is built, so the `Overall_Selling` read below reflects the
        ' current cost fields.
        Cal_Total_Cost()

        Try
            ' In secondary currency, metal values are divided by `LBP_RATE_Buy` when
            ' `Currency_Control` is "Multiply" and multiplied by it otherwise. Any failure makes
            ' the metal total "0".
            If CB_Prices_Secondary_Currency.Checked Then
                If Frm_Main.Currency_Control = "Multiply" Then
                    Gold_Total_Selling = Equivalent_18K * (Gold_Selling_18K / Frm_Main.LBP_RATE_Buy) + Equivalent_Silver * (Frm_Main.Silver_925_Selling / Frm_Main.LBP_RATE_Buy) + Equivalent_Platinum * (Frm_Main.Platinum_Selling / Frm_Main.LBP_RATE_Buy)
                Else
                    Gold_Total_Selling = Equivalent_18K * Frm_Main.LBP_RATE_Buy * Gold_Selling_18K + Equivalent_Silver * Frm_Main.Silver_925_Selling * Frm_Main.LBP_RATE_Buy + Equivalent_Platinum * Frm_Main.Platinum_Selling * Frm_Main.LBP_RATE_Buy
                End If

            Else
                Gold_Total_Selling = Equivalent_18K * Gold_Selling_18K + Equivalent_Silver * Frm_Main.Silver_925_Selling + Equivalent_Platinum * Frm_Main.Platinum_Selling
            End If
        Catch
            Gold_Total_Selling = "0"
        End Try

        ' Selling prices are left alone when the price is fixed. With base = `Overall_Selling` +
        ' metal total = 1000, Multiplier mode with margin 1.3 gives 1300, and percentage mode with
        ' margin 30 gives 1000 + 1000 × 0.01 × 30 = 1300, both rounded to 2 decimals.
        Try
            If Not CB_Fixed_Selling_Price.Checked Then
                If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                    T_P_Selling_Price.Text = (CDbl(Overall_Selling) + CDbl(Gold_Total_Selling)) * T_P_Margin_Profit.Text
                    T_P_Selling_Price_WS.Text = (CDbl(Overall_Selling) + CDbl(Gold_Total_Selling)) * T_P_Margin_Profit_WS.Text
                Else
                    T_P_Selling_Price.Text = CDbl(Overall_Selling) + CDbl(Gold_Total_Selling) + (CDbl(Overall_Selling) + CDbl(Gold_Total_Selling)) * 0.01 * T_P_Margin_Profit.Text
                    T_P_Selling_Price_WS.Text = CDbl(Overall_Selling) + CDbl(Gold_Total_Selling) + (CDbl(Overall_Selling) + CDbl(Gold_Total_Selling)) * 0.01 * T_P_Margin_Profit_WS.Text
                End If

                T_P_Selling_Price.Text = Math.Round(CDbl(T_P_Selling_Price.Text), 2)
                T_P_Selling_Price_WS.Text = Math.Round(CDbl(T_P_Selling_Price_WS.Text), 2)
            End If
        Catch
        End Try
    End Sub


End Class
