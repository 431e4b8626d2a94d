' Handlers for the diamond purchase-order item form. They recompute the wholesale margin from the
' wholesale selling price against a cost, which is either built from metal-equivalent weights at
' current selling rates or taken from a fixed total cost. They also fill and open the
' stone-details, stock-import and existing-barcode popups, filter keys typed into the total cost
' box, and soft-delete a grid row's order detail and inventory record in one transaction with an
' audit entry. State passes through form-level fields such as Inv_ST_MID, con, cmd, sql and
' transaction, and through public fields on the other forms, which must be set before each Show
' call.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_PO_Diamond_Item
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Computes a cost figure, then derives the wholesale margin from the typed wholesale selling
    ''' price using the configured Multiplier or Percentage mode. Any conversion error, such as
    ''' non-numeric text in a box, ends in the Catch, which sets the margin to "0".
    ''' </summary>
    Private Sub T_P_Selling_Price_WS_TextChanged(sender As Object, e As EventArgs) Handles T_P_Selling_Price_WS.TextChanged
        Try
            ' While Trigger_Discount is 1 the handler returns immediately, so code that sets this
            ' flag can change the selling price without the margin being recalculated.
            If Trigger_Discount = 1 Then
                Exit Sub
            End If
            ' Price is a String, and the arithmetic relies on implicit conversion of the text
            ' boxes and Price to Double.
            Dim Price As String = "0"
            Dim Gold_Price_18K As String = Gold_Selling_18K
            If CB_Fixed_Cost_Price.Checked = False Then
                If CB_Prices_Secondary_Currency.Checked = False Then
                    ' Cost equals overall cost plus each metal-equivalent weight times its selling
                    ' rate. For example, 100 + 2 g of 18K at 50 = 200, with zero silver and
                    ' platinum.
                    Price = T_P_Overall_Cost.Text + T_P_Equivalent_Gold_18K.Text * Gold_Selling_18K + T_P_Equivalent_Silver_952.Text * Frm_Main.Silver_925_Selling + T_P_Equivalent_Platinum.Text * Frm_Main.Platinum_Selling
                Else
                    ' In secondary-currency mode only the metal terms are converted and the
                    ' overall cost is left as is. With a rate of 2, "Multiply" turns the gold term
                    ' 2*50 into 50, and any other setting turns it into 200.
                    If Frm_Main.Currency_Control = "Multiply" Then
                        Price = T_P_Overall_Cost.Text + T_P_Equivalent_Gold_18K.Text * Gold_Selling_18K / Frm_Main.LBP_RATE_SELL + T_P_Equivalent_Silver_952.Text * Frm_Main.Silver_925_Selling / Frm_Main.LBP_RATE_SELL + T_P_Equivalent_Platinum.Text * Frm_Main.Platinum_Selling / Frm_Main.LBP_RATE_SELL
                    Else
                        Price = T_P_Overall_Cost.Text + T_P_Equivalent_Gold_18K.Text * Gold_Selling_18K * Frm_Main.LBP_RATE_SELL + T_P_Equivalent_Silver_952.Text * Frm_Main.Silver_925_Selling * Frm_Main.LBP_RATE_SELL + T_P_Equivalent_Platinum.Text * Frm_Main.Platinum_Selling * Frm_Main.LBP_RATE_SELL
                    End If
                End If
                ' An empty increase box leaves the cost unchanged. "Percentage" scales the cost,
                ' so 200 with 10 becomes 220. Any other type adds the value as a flat amount, so
                ' 200 with 10 becomes 210.
                If Not T_COST_MARGING_PERCENTAGE_INCREASE.Text = "" Then
                    If Frm_Main.Diamond_PO_COST_Inc_Type = "Percentage" Then
                        Price = Price + Price * 0.01 * T_COST_MARGING_PERCENTAGE_INCREASE.Text
                    Else
                        Price = CDbl(Price) + CDbl(T_COST_MARGING_PERCENTAGE_INCREASE.Text)
                    End If
                End If
            Else
                'Fixed Cost Price
                If T_P_Total_Cost.Text = "" Then
                    ' Writing "0" raises T_P_Total_Cost_TextChanged, which re-runs the virtual
                    ' cost handler before the fixed cost is read.
                    T_P_Total_Cost.Text = "0"
                End If
                Price = T_P_Total_Cost.Text
            End If
            'Margin Profit
            If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                ' Multiplier margin is selling divided by cost, so 440 / 220 = 2. An empty or zero
                ' selling price, or a zero cost, leaves the previous margin text in place.
                If Not T_P_Selling_Price_WS.Text = "" And Not T_P_Selling_Price_WS.Text = "0" And Not Price = 0 Then
                    T_P_Margin_Profit_WS.Text = T_P_Selling_Price_WS.Text / Price
                End If

            ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
                'Selling Price - Cost / Cost * 100
                If Not T_P_Selling_Price_WS.Text = "" And Not T_P_Selling_Price_WS.Text = "0" And Not Price = 0 Then
                    ' Percentage margin is profit over cost in percent: (440 - 220) / (220 * 0.01)
                    ' = 100.
                    T_P_Margin_Profit_WS.Text = (T_P_Selling_Price_WS.Text - Price) / (Price * 0.01)
                End If
            End If
            ' Rounds to two decimals whichever value is now in the box, including one left over
            ' when neither branch wrote it.
            T_P_Margin_Profit_WS.Text = Math.Round(CDbl(T_P_Margin_Profit_WS.Text), 2)
        Catch
            T_P_Margin_Profit_WS.Text = "0"
        End Try
    End Sub


    ''' <summary>
    ''' Both branches check the category, make sure a stone header id exists and pass the same
    ''' fields to the stone-details form. The "Auto Labor" branch also preselects the labor tab and
    ''' service and pre-fills the labor cost and selling price.
    ''' </summary>
    Sub B_Stone_Details_Click(sender As Object, e As EventArgs) Handles B_Stone_Details.Click
        If Frm_Popup_Import_Stock.ReceiverLabor = "Auto Labor" Then
            If CB_Category.Text = "" Then
                LocalizedMsgBox("Select your category First")
                Exit Sub
            End If
            ' The first click inserts a placeholder row into Inventory_Stone_main and keeps its
            ' identity from SCOPE_IDENTITY in Inv_ST_MID. Later clicks reuse that id, so all
            ' stones entered for this item share one header.
            If Inv_ST_MID = "" Then
                sql = "Insert into Inventory_Stone_main (Dummy) values('')  ; SELECT SCOPE_IDENTITY()"
                cmd = New SqlCommand(sql, con)
                con.Open()
                Inv_ST_MID = cmd.ExecuteScalar
                con.Close()
            End If
            Frm_Operations_PO_Diamond_Item_Stone_Details.External_Ref_Number = T_External_Ref_Number.Text
            Frm_Operations_PO_Diamond_Item_Stone_Details.Stock_Description = T_Description.Text
            Frm_Operations_PO_Diamond_Item_Stone_Details.Receiver = "Diamond PO"
            Frm_Operations_PO_Diamond_Item_Stone_Details.Inv_ST_MID = Inv_ST_MID
            Frm_Operations_PO_Diamond_Item_Stone_Details.Warehouse = CB_Warehouse.Text
            Frm_Operations_PO_Diamond_Item_Stone_Details.T_Barcode.Text = L_Reference.Text
            Frm_Operations_PO_Diamond_Item_Stone_Details.T_Description.Text = T_Description.Text

            ' Opens the second tab (index 1) with a Labor service, S_ID 0 and the "NO SUPPLIER"
            ' name already set.
            Frm_Operations_PO_Diamond_Item_Stone_Details.TB_Stones.SelectedIndex = 1
            Frm_Operations_PO_Diamond_Item_Stone_Details.CB_SERVICE_TYPE.Text = "Labor"
            Frm_Operations_PO_Diamond_Item_Stone_Details.S_ID = 0
            Frm_Operations_PO_Diamond_Item_Stone_Details.T_Service_Supplier_Name.Text = "NO SUPPLIER"

            If Auto_Labor_Inventory_Type = "Purchase Order" Then
                ' Purchase Order labor cost is the rate per gram times gold weight plus a fixed
                ' amount: 5 * 10 + 20 = 70. Gold PO and Diamond PO clear the field, and any other
                ' type leaves it as it was.
                Frm_Operations_PO_Diamond_Item_Stone_Details.T_Service_Cost.Text = (Auto_Labor_Cost_Price * Auto_Labor_G_Weight_Gold) + Auto_Labor_Cost_Fixed
            ElseIf Auto_Labor_Inventory_Type = "Gold PO" Or Auto_Labor_Inventory_Type = "Diamond PO" Then
                Frm_Operations_PO_Diamond_Item_Stone_Details.T_Service_Cost.Text = ""
            End If
            If Auto_Labor_Inventory_Type = "Purchase Order" Then
                ' Selling follows the same formula with the selling rate and selling fixed amount.
                Frm_Operations_PO_Diamond_Item_Stone_Details.T_Service_Selling.Text = (Auto_Labor_Selling_Price * Auto_Labor_G_Weight_Gold) + Auto_Labor_Selling_Fixed
            ElseIf Auto_Labor_Inventory_Type = "Gold PO" Or Auto_Labor_Inventory_Type = "Diamond PO" Then
                Frm_Operations_PO_Diamond_Item_Stone_Details.T_Service_Selling.Text = ""
            End If

            ' The default form instance is shown after its fields are set, so the details form
            ' reads them on load.
            Frm_Operations_PO_Diamond_Item_Stone_Details.Show()
        Else
            If CB_Category.Text = "" Then
                LocalizedMsgBox("Select your category First")
                Exit Sub
            End If
            If Inv_ST_MID = "" Then
                sql = "Insert into Inventory_Stone_main (Dummy) values('')  ; SELECT SCOPE_IDENTITY()"
                cmd = New SqlCommand(sql, con)
                con.Open()
                Inv_ST_MID = cmd.ExecuteScalar
                con.Close()
            End If
            Frm_Operations_PO_Diamond_Item_Stone_Details.External_Ref_Number = T_External_Ref_Number.Text
            Frm_Operations_PO_Diamond_Item_Stone_Details.Stock_Description = T_Description.Text
            Frm_Operations_PO_Diamond_Item_Stone_Details.Receiver = "Diamond PO"
            Frm_Operations_PO_Diamond_Item_Stone_Details.Inv_ST_MID = Inv_ST_MID
            Frm_Operations_PO_Diamond_Item_Stone_Details.Warehouse = CB_Warehouse.Text
            Frm_Operations_PO_Diamond_Item_Stone_Details.T_Barcode.Text = L_Reference.Text
            Frm_Operations_PO_Diamond_Item_Stone_Details.T_Description.Text = T_Description.Text
            Frm_Operations_PO_Diamond_Item_Stone_Details.Show()
        End If
    End Sub

    ''' <summary>
    ''' Opens the stock import popup in carat mode. The Receiver value "Diamond PO-2" tells the
    ''' popup which caller it serves, and the third import button differs only in using "-3".
    ''' </summary>
    Private Sub B_Carat_Import2_Click(sender As Object, e As EventArgs) Handles BP_Carat_Import2.Click
        If CB_Category.Text = "" Then
            LocalizedMsgBox("Select your category First")
            Exit Sub
        End If
        Frm_Popup_Import_Stock.External_Ref_Number = T_External_Ref_Number.Text
        Frm_Popup_Import_Stock.Stock_Description = T_Description.Text
        Frm_Popup_Import_Stock.PD_ID = T_PO_ID.Text
        Frm_Popup_Import_Stock.Receiver = "Diamond PO-2"
        Frm_Popup_Import_Stock.L_Weight.Text = "Carat"
        Frm_Popup_Import_Stock.Show()
    End Sub
    Private Sub B_Carat_Import3_Click(sender As Object, e As EventArgs) Handles BP_Carat_Import3.Click
        If CB_Category.Text = "" Then
            LocalizedMsgBox("Select your category First")
            Exit Sub
        End If
        Frm_Popup_Import_Stock.External_Ref_Number = T_External_Ref_Number.Text
        Frm_Popup_Import_Stock.Stock_Description = T_Description.Text
        Frm_Popup_Import_Stock.PD_ID = T_PO_ID.Text
        Frm_Popup_Import_Stock.Receiver = "Diamond PO-3"
        Frm_Popup_Import_Stock.L_Weight.Text = "Carat"
        Frm_Popup_Import_Stock.Show()
    End Sub



    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Both a category and a reference number are required before the existing-barcode popup
        ' opens.
        If CB_Category.Text = "" Or T_Ref_Number.Text = "" Then
            LocalizedMsgBox("Select your category first")
            Exit Sub
        End If
        Frm_PopUp_Existing_Barcode.Receiver = "Diamond PO"
        Frm_PopUp_Existing_Barcode.Show()
    End Sub


    Private Sub T_P_Other5_TextChanged(sender As Object, e As EventArgs) Handles T_P_Other5.TextChanged
        Cal_Total()
    End Sub

    Private Sub T_P_Total_Diamond_Stones_TextChanged(sender As Object, e As EventArgs) Handles T_P_Total_Diamond_Stones.TextChanged
        ' The box's value becomes Total_Stones_Selling_Price only when no main-diamond carat is
        ' entered (empty or "0"). In both cases the totals are then recomputed.
        If T_MD_Carat.Text = "" Or T_MD_Carat.Text = "0" Then
            Total_Stones_Selling_Price = T_P_Total_Diamond_Stones.Text
        End If
        Cal_Total()
    End Sub


    Private Sub CB_Fixed_Selling_Price_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Fixed_Selling_Price.CheckedChanged

    End Sub

    Private Sub T_P_Total_Cost_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_P_Total_Cost.KeyPress
        ' Accepts digits, backspace (8), "." (46) and "-" (45). A second "." is rejected when the
        ' text already holds one.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then
                If Me.T_P_Total_Cost.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub T_P_Total_Cost_TextChanged(sender As Object, e As EventArgs) Handles T_P_Total_Cost.TextChanged
        ' Forwards to the virtual cost increase handler, with Nothing passed as sender and
        ' arguments, so edits to the total cost re-run that calculation.
        T_Virtual_Cost_Price_Increase_TextChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Any content click triggers a delete prompt for the first selected row, not necessarily the
    ''' clicked cell's row. The grid's last row is excluded from deletion.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            Dim Msg, Style, Title, Response
            Msg = "Are you sure you want to Delete the Selected Entry ?" ' Define message.
            Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
            Title = "Confirm Delete !"    ' Define title.
            Response = LocalizedMsgBox(Msg, Style, Title)
            If Response = vbYes Then    ' User chose Yes.
                ' Column 2 of the row is kept in the form-level File_Name before the image
                ' deletion calls run.
                File_Name = Convert.ToString(DG.Item(2, DG.SelectedRows(0).Index).Value)
                Try
                    ' A connection and transaction are created only when the connection is closed.
                    ' If the connection is already open, the current transaction object is reused.
                    If con.State = ConnectionState.Closed Then
                        con.Open()
                        transaction = con.BeginTransaction
                    End If
                    ' Reset here and set to "1" in the Catch. The success message and grid reload
                    ' depend on it.
                    Transaction_Failed = "0"

                    'Delete from Purchase Order Details
                    sql = "Update Purchase_Order_Details set delete_flag='1', delete_date=@Delete_Date, modified_by =@Modified_By where ID =@ID "
                    cmd = New SqlCommand(sql, con)
                    ' When Entry_Date is Nothing an empty string is sent as the delete date.
                    cmd.Parameters.AddWithValue("@Delete_Date", If(Entry_Date, ""))
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                    ' Column 4 holds the order detail ID, which also links inventory rows through
                    ' POD_ID below.
                    cmd.Parameters.AddWithValue("@ID", DG.Item(4, DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                    If Not Frm_Main.Images_Location = "DB" Then
                        Delete_Image_Purchase_Order()
                    End If

                    'Delete from Inventory
                    sql = "Select id,Barcode,Description,Qty from Inventory 
                where POD_ID=@POD_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@POD_ID", DG.Item(4, DG.SelectedRows(0).Index).Value.ToString)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    ' Only the first matching inventory row is used. If there is none, reading
                    ' cell (0,0) throws and the whole delete is rolled back.
                    adp.Fill(dt)
                    DG_Temp.DataSource = dt
                    Inventory_ID = DG_Temp.Item(0, 0).Value.ToString
                    Dim Barcode As String = DG_Temp.Item(1, 0).Value.ToString
                    Dim Description As String = DG_Temp.Item(2, 0).Value.ToString
                    Dim Qty As String = DG_Temp.Item(3, 0).Value.ToString
                    ' Barcode, description and quantity come from the inventory row, while prices,
                    ' client, warehouse and weights come from the form fields. The same @Qty value
                    ' fills both Qty and Stock_Qty.
                    sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,Client,Warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Weight_Silver,Stock_Qty) values (  @Cost_Price,@Selling_Price,@Client,@Warehouse,@Employee,@Barcode,@Description,@Qty,@Entry_Date,
             @Source ,@Weight_Gold,@Weight_Silver ,@Qty )"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Cost_Price", T_P_Total_Cost.Text)
                    cmd.Parameters.AddWithValue("@Selling_Price", T_P_Selling_Price.Text)
                    cmd.Parameters.AddWithValue("@Client", T_Supplier_Name.Text)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Barcode)
                    cmd.Parameters.AddWithValue("@Description", Description)
                    cmd.Parameters.AddWithValue("@Qty", Qty)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                    cmd.Parameters.AddWithValue("@Source", INV_TYPE + " Delete")
                    cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Gold_A.Text)
                    cmd.Parameters.AddWithValue("@Weight_Silver", T_Weight_Gold_B.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    'Website Integration 
                    If Frm_Main.Sync_Website_Qty = "1" Then
                        ' Shopify sync runs only when quantity sync is on and the URL, key and
                        ' secret are all non-empty. The variant's quantity is then set to 0.
                        If Not (Frm_Main.Website_Integration_URL = "" Or Frm_Main.Website_Integration_key = "" Or Frm_Main.Website_Integration_Secret = "") Then
                            If Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
                                If Not DG("Shopify_Variant_ID", DG.SelectedRows(0).Index).Value.ToString = "" Then
                                    Dim Shopify_Variant_Updated As Boolean = UpdateVariantQuantity(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, DG("Shopify_Variant_ID", DG.SelectedRows(0).Index).Value.ToString, 0)
                                End If
                            ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then
                            End If
                        End If
                    End If

                    ' Soft-deletes the inventory record found above by setting its flag, date and
                    ' user instead of removing the row.
                    sql = "Update Inventory set delete_flag='1', delete_date=@Delete_Date, modified_by =@Modified_By where ID =@ID  "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Delete_Date", If(Entry_Date, ""))
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                    cmd.Parameters.AddWithValue("@ID", Inventory_ID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                    If Not Frm_Main.Images_Location = "DB" Then
                        Delete_Image_Monture_Inventory()
                    End If
                    ' Inventory_ID is cleared before commit, so no later code sees the deleted
                    ' record's id.
                    Inventory_ID = ""
                    transaction.Commit()

                Catch ex As Exception
                    ' Any failure in the steps above rolls back both soft-deletes and the audit
                    ' insert, then reports the failure.
                    If Not transaction Is Nothing Then
                        transaction.Rollback()
                    End If
                    If con.State = ConnectionState.Open Then
                        con.Close()
                    End If
                    Transaction_Failed = "1"
                    LocalizedMsgBox("Operation Failed.")
                Finally
                    If con.State = ConnectionState.Open Then
                        con.Close()
                    End If
                End Try

                ' The grid reloads only after a successful commit.
                If Transaction_Failed = "0" Then
                    LocalizedMsgBox("Deleted Successfully", MsgBoxStyle.Information, "")
                    Load_Monture_Grid()
                End If

            End If
        End If
    End Sub
End Class
