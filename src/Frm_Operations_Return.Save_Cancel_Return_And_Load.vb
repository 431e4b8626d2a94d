' Drives a return screen for a sold invoice through three steps: loading, saving and cancelling
' single return lines. The load handler reads layout and feature switches from Frm_Main and fills
' the source and warehouse lists. It then acts on Receiver: "RENEW" reloads an existing return,
' "PRINT" shows a saved return for reprinting, and any other value inserts a new Order_Return
' header. Saving checks the source and a zero price, then calls Save_Return and reads
' Transaction_Failed, which may open a refund voucher, print and close. Cancelling reverses one
' selected line inside a SQL transaction on the shared connection, touching stock, audit logs and
' order counters. The form-level flags save and Skip_Close_Confirmation decide whether FormClosing
' blocks the close.
Imports System.Web.UI.WebControls
Imports System.Data.SqlClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Newtonsoft.Json
Imports RestSharp
Imports Seagull.BarTender.Print
Imports System.Configuration


Partial Public Class Frm_Operations_Return
    Inherits Form

    Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click
        Dim Rows As String
        Rows = DG_Return_Details.RowCount

        ' The source is required only when Sales_Source_Mandatory is "1"; otherwise an empty
        ' source is allowed through.
        If CB_Source.Text = "" And Frm_Main.Sales_Source_Mandatory = "1" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Sales Source is mandatory!")
            Exit Sub
        End If

        ' Matches the text "0" exactly, so only that exact price text raises the confirmation.
        If T_New_Price.Text = "0" Then
            Dim message As Object = "Price is 0! Are you sure you want to Return?"
            ' DefaultButton2 makes No the default answer, so pressing Enter abandons the save.
            Dim style As Object = MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2
            Dim title As Object = "Confirm Update !"
            Dim response = Cls_Other_Functions.LocalizedMsgBox(message, style, title)
            ' Only a Yes answer falls through to saving; any other answer leaves the handler.
            If response = MsgBoxResult.Yes Then
            Else
                Exit Sub
            End If
        End If


        ' In PRINT mode the return was loaded with save already set to 1, so this branch only
        ' reprints and closes without calling Save_Return.
        If Receiver = "PRINT" Then
            B_Save.Visible = False
            If CB_Print_A4.Checked = True Then
                Call Print_Return()

            End If
            ' Setting Skip_Close_Confirmation to 1 makes FormClosing skip both its prompt and its
            ' unsaved-data check.
            Skip_Close_Confirmation = 1
            Me.Close()
        Else

            ' Throughout this form the grid's last row is treated as the blank entry row, so a
            ' count of 0 or 1 means no returned lines exist.
            If DG_Return_Details.RowCount = 0 Or DG_Return_Details.RowCount = 1 Then
                Cls_Other_Functions.LocalizedMsgBox("There are no Returned items!", vbInformation, "")
                Exit Sub
            End If

            ' Hiding B_Save keeps it from being clicked again while the save runs.
            B_Save.Visible = False

            ' Save_Return reports its outcome through Transaction_Failed; the voucher, printing
            ' and closing below run only when it is "0".
            Call Save_Return()
            If Transaction_Failed = "0" Then

                If CB_REFUND.Checked = True Then

                    ' The voucher form is prefilled with this client and with Balance_After as
                    ' both its opening balance and its amount, and RECEIVER "NEW" is set before
                    ' Show.
                    Frm_Accounts_Client_Payment_Voucher.T_C_ID.Text = Client_ID
                    Frm_Accounts_Client_Payment_Voucher.T_NAME.Text = T_Client.Text
                    Frm_Accounts_Client_Payment_Voucher.Balance_Before = Balance_After
                    Frm_Accounts_Client_Payment_Voucher.T_Account_USD.Text = Balance_After
                    Frm_Accounts_Client_Payment_Voucher.Mobile = Mobile
                    Frm_Accounts_Client_Payment_Voucher.Address = Address
                    Frm_Accounts_Client_Payment_Voucher.RECEIVER = "NEW"

                    Frm_Accounts_Client_Payment_Voucher.Show()
                End If

                ' save = 1 tells FormClosing that the return is stored, so closing is no longer
                ' blocked.
                save = 1
                If CB_Print_A4.Checked = True Then
                    Call Print_Return()

                End If
                Skip_Close_Confirmation = 1
                Me.Close()
            End If

        End If
    End Sub

    Private Sub CB_Warehouse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Unless closing was triggered by this form's own save or print path, the user must confirm
    ''' the close.
    ''' </summary>
    Private Sub Frm_Operations_Return_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Skip_Close_Confirmation <> 1 Then
            If MessageBox.Show("Are you Sure you want to Close?", "Close Confirmaiton", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ' Example: with save 0 and three grid rows (two lines plus the blank row), closing
                ' is refused with a message; with only the blank row the form closes.
                If save = 0 And DG_Return_Details.RowCount <> 1 Then
                    Call Cls_Other_Functions.LocalizedMsgBox("You need to save before you close")
                    e.Cancel = True
                End If

            Else
                e.Cancel = True
            End If
        End If


    End Sub

    Private Sub B_Cancel_Return_Click(sender As Object, e As EventArgs) Handles B_Cancel_Return.Click
        ' Selecting the blank last row does nothing, so only real return lines can be cancelled.
        If DG_Return_Details.SelectedRows(0).Index <> DG_Return_Details.RowCount - 1 Then
            If MessageBox.Show("Are you Sure you want to Cancel this Return?", "Close Confirmaiton", MessageBoxButtons.YesNo) = DialogResult.Yes Then

                Try

                    ' A new transaction is begun only when this call opens the connection, and
                    ' every command below is attached to it.
                    If con.State = ConnectionState.Closed Then
                        con.Open()
                        transaction = con.BeginTransaction
                    End If

                    ' Reset so the success check after the Try block reflects only this
                    ' cancellation.
                    Transaction_Failed = "0"

                    ' Retrieve data from the selected return line
                    Qty = DG_Return_Details.Item(5, DG_Return_Details.SelectedRows(0).Index).Value.ToString
                    ' Grid columns are read by fixed position: 5 quantity, 11 stock id, 9
                    ' inventory type, 10 item type, 12 gold weight, 13 silver weight and 19
                    ' diamond weight. Reordering the grid's columns changes what is read here.
                    Stock_ID = DG_Return_Details.Item(11, DG_Return_Details.SelectedRows(0).Index).Value.ToString
                    Inventory_Type = DG_Return_Details.Item(9, DG_Return_Details.SelectedRows(0).Index).Value.ToString
                    Item_Type = DG_Return_Details.Item(10, DG_Return_Details.SelectedRows(0).Index).Value.ToString
                    Weight_Gold = DG_Return_Details.Item(12, DG_Return_Details.SelectedRows(0).Index).Value.ToString
                    Weight_Silver = DG_Return_Details.Item(13, DG_Return_Details.SelectedRows(0).Index).Value.ToString
                    Weight_Diamond = DG_Return_Details.Item(19, DG_Return_Details.SelectedRows(0).Index).Value.ToString
                    Returned_Carat = DG_Return_Details.Item("Returned_Carat", DG_Return_Details.SelectedRows(0).Index).Value.ToString


                    ' The line's stock id is mapped to its barcode. If an active inventory row
                    ' with the same barcode exists in the warehouse chosen in CB_Warehouse, that
                    ' row's id replaces Stock_ID, so the adjustment hits the selected warehouse.
                    ' Without a match the original id is kept.
                    sql = "Select Barcode from Inventory where id=@Stock_ID"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Stock_ID", SqlDbType.VarChar).Value = Stock_ID
                    adp = New SqlClient.SqlDataAdapter(cmd)
                    Dim DT_MAIN As New DataTable
                    ' SqlClient rejects a command on a connection with a pending local transaction
                    ' unless the command is enlisted, so each command sets Transaction.
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT_MAIN)
                    If DT_MAIN.Rows.Count > 0 Then
                        Dim Barcode_ID As String = DT_MAIN.Rows(0).ItemArray(0)

                        sql = " Select Id from  Inventory where Barcode=@Barcode and warehouse =@Warehouse and delete_Flag='0' "

                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Barcode", SqlDbType.VarChar).Value = Barcode_ID
                        cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
                        adp = New SqlClient.SqlDataAdapter(cmd)
                        Dim DT_DETAIL As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(DT_DETAIL)
                        If DT_DETAIL.Rows.Count > 0 Then
                            Stock_ID = DT_DETAIL.Rows(0).ItemArray(0)
                        End If
                    End If

                    ' Items counted one by one (piece purchase orders, production, diamond and
                    ' gold purchase orders) are adjusted by quantity only.
                    If (Inventory_Type = "Purchase Order" And Item_Type = "Piece") Or Inventory_Type = "Production" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then

                        sql = "Select qty, Shopify_Product_ID,Shopify_Variant_ID from Inventory where id=@Stock_ID"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Stock_ID", SqlDbType.VarChar).Value = Stock_ID
                        adp = New SqlClient.SqlDataAdapter(cmd)
                        Dim DT_Stock As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(DT_Stock)
                        ' DG_TEMP serves as a read buffer; its first row holds the stock row, with
                        ' column 0 being qty.
                        DG_TEMP.DataSource = DT_Stock
                        Qty_In_Stock = DG_TEMP.Item(0, 0).Value.ToString

                        Shopify_Variant_ID = DG_TEMP.Item("Shopify_Variant_ID", 0).Value.ToString.Trim
                        Shopify_Product_ID = DG_TEMP.Item("Shopify_Product_ID", 0).Value.ToString.Trim

                        ' Cancelling a return takes the items back out of stock. Example: 5 in
                        ' stock and a returned quantity of 2 leaves 3, written back as text.
                        Qty_In_Stock = CInt(Qty_In_Stock) - CInt(Qty)

                        sql = " Update Inventory set Qty = @Qty where ID = @Stock_ID"

                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Qty", SqlDbType.VarChar).Value = CStr(Qty_In_Stock)
                        cmd.Parameters.Add("@Stock_ID", SqlDbType.NVarChar).Value = Stock_ID
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        ' Website sync runs only when Sync_Website_Qty is "1" and the URL, key and
                        ' secret are all non-empty. For Shopify it sends the new absolute quantity
                        ' for the variant, while the WooCommerce branch takes no action.
                        If Frm_Main.Sync_Website_Qty = "1" Then
                            If Frm_Main.Website_Integration_URL = "" Or Frm_Main.Website_Integration_key = "" Or Frm_Main.Website_Integration_Secret = "" Then
                            ElseIf Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then

                                If Shopify_Variant_ID <> "" Then
                                    Dim result As Boolean = Cls_Other_Functions.UpdateVariantQuantity(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, Shopify_Variant_ID, CInt(Qty_In_Stock))
                                End If
                            ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then
                            End If
                        End If

                    ElseIf Inventory_Type = "Purchase Order" And Item_Type = "Bulk" Then
                        ' Bulk purchase-order lines reduce both qty and G_Weight_Gold. The weight
                        ' falls by the line's gold and silver weights together: for example 100.0
                        ' − 4.5 − 0 leaves 95.5.
                        sql = "Select qty,G_Weight_Gold from Inventory where id=@Stock_ID"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Stock_ID", SqlDbType.VarChar).Value = Stock_ID
                        adp = New SqlClient.SqlDataAdapter(cmd)
                        Dim DT_Bulk As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(DT_Bulk)
                        DG_TEMP.DataSource = DT_Bulk
                        Qty_In_Stock = DG_TEMP.Item(0, 0).Value.ToString

                        Qty_In_Stock = CInt(Qty_In_Stock) - CInt(Qty)
                        Weight_In_Stock = DG_TEMP.Item(1, 0).Value.ToString

                        Weight_In_Stock = (CDbl(Weight_In_Stock) - CDbl(Weight_Gold) - CDbl(Weight_Silver))

                        sql = " Update Inventory set Qty = @Qty,G_Weight_Gold = @Weight_Gold where ID = @Stock_ID"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Qty", SqlDbType.VarChar).Value = CStr(Qty_In_Stock)
                        cmd.Parameters.Add("@Weight_Gold", SqlDbType.VarChar).Value = CStr(Weight_In_Stock)
                        cmd.Parameters.Add("@Stock_ID", SqlDbType.NVarChar).Value = Stock_ID
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    ElseIf Inventory_Type = "Stones" Then
                        ' Stone lines adjust the Stones_Inventory batch rather than Inventory, and
                        ' use the stone columns read below by position: 0 carat, 2 stone count, 4
                        ' barcode.
                        Qty = DG_Return_Details.Item(5, DG_Return_Details.SelectedRows(0).Index).Value.ToString

                        sql = "Select carat,stone_size,Stones_qty, NoStones_Flag,Barcode,Warehouse 
                    from Stones_Inventory where id=@Stock_ID"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Stock_ID", SqlDbType.VarChar).Value = Stock_ID
                        adp = New SqlClient.SqlDataAdapter(cmd)
                        Dim DT_Stones As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(DT_Stones)
                        DG_TEMP.DataSource = DT_Stones
                        Dim STN_Size As String = DG_TEMP.Item(1, 0).Value.ToString
                        Carat = DG_TEMP.Item(0, 0).Value.ToString

                        ' Both subtractions rely on VB's implicit string-to-number conversion.
                        ' Example: carat 10.0 with 1.5 returned gives 8.5, and 20 stones with 3
                        ' returned gives 17.
                        Dim Balanced_CT As String = Carat - Returned_Carat
                        Dim Batch_Qty As String = DG_TEMP.Item(2, 0).Value.ToString - Qty

                        sql = "Update Stones_Inventory set Carat = @Carat,Stones_Qty =@Stones_Qty 
                    where ID =@Stock_ID"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Carat", SqlDbType.VarChar).Value = Balanced_CT
                        cmd.Parameters.Add("@Stones_Qty", SqlDbType.VarChar).Value = Batch_Qty
                        cmd.Parameters.Add("@Stock_ID", SqlDbType.VarChar).Value = Stock_ID
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()


                        ' The gems audit row records the movement as negative values (diamond
                        ' weight column and quantity, each multiplied by −1) alongside the
                        ' resulting batch balances, using the barcode and warehouse of the stones
                        ' row.
                        sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                        cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG_TEMP.Item(4, 0).Value.ToString
                        cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Cancel Return Order"
                        cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = CStr(CDbl(Weight_Diamond) * -1)
                        cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = CStr(CDbl(Qty) * -1)
                        cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Balanced_CT
                        cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Batch_Qty
                        cmd.Parameters.Add("@Description", SqlDbType.VarChar).Value = T_Client.Text
                        cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = DG_TEMP.Item("Warehouse", 0).Value.ToString

                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If

                    ' The return line is flagged deleted rather than removed. R_ID comes from form
                    ' state, not from the selected row, so it must already identify the line being
                    ' cancelled.
                    sql = " Update Order_Return_Details set delete_Flag='1',Delete_Date=@Delete_Date, Delete_User =@Delete_User where ID =@R_ID "

                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Delete_Date", SqlDbType.VarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Delete_User", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    cmd.Parameters.Add("@R_ID", SqlDbType.VarChar).Value = R_ID
                    cmd.Transaction = transaction

                    cmd.ExecuteNonQuery()

                    ' Non-stone lines are logged in the inventory audit with the quantity prefixed
                    ' by a minus sign: a quantity of "2" is stored as "-2".
                    If Inventory_Type <> "Stones" Then

                        sql = "Insert into inventory_Audit_log (Warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client) values (  @Warehouse,@Employee,@Barcode,@Description,@Qty,@Entry_Date,'Cancel Return Order',@Client )"

                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
                        cmd.Parameters.Add("@Employee", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text
                        cmd.Parameters.Add("@Barcode", SqlDbType.VarChar).Value = DG_Return_Details.Item(2, DG_Return_Details.SelectedRows(0).Index).Value.ToString
                        cmd.Parameters.Add("@Description", SqlDbType.VarChar).Value = DG_Return_Details.Item(3, DG_Return_Details.SelectedRows(0).Index).Value.ToString
                        cmd.Parameters.Add("@Qty", SqlDbType.VarChar).Value = "-" & Qty
                        cmd.Parameters.Add("@Entry_Date", SqlDbType.VarChar).Value = CStr(Now)
                        cmd.Parameters.Add("@Client", SqlDbType.NVarChar).Value = T_Client.Text
                        cmd.Transaction = transaction

                        cmd.ExecuteNonQuery()

                        If Frm_Main.Sync_Website_Qty = "1" Then
                            If Frm_Main.Website_Integration_URL = "" Or Frm_Main.Website_Integration_key = "" Or Frm_Main.Website_Integration_Secret = "" Then
                            ElseIf Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then

                                ' This second sync takes the variant id from the grid's
                                ' Shopify_Variant_ID column and sends Qty_In_Stock as the absolute
                                ' quantity.
                                If DG_Return_Details.Item("Shopify_Variant_ID", DG_Return_Details.SelectedRows(0).Index).Value.ToString <> "" Then
                                    Dim result As Boolean = Cls_Other_Functions.UpdateVariantQuantity(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, DG_Return_Details.Item("Shopify_Variant_ID", DG_Return_Details.SelectedRows(0).Index).Value.ToString, CInt(Qty_In_Stock))
                                End If
                            ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then
                            End If
                        End If


                        ' Non-stone lines add the cancelled quantity to the order line's Qty_r,
                        ' while stone lines add the returned carat to Carat_r instead. Both
                        ' updates use the form-level OD_ID.
                        sql = " Update Order_Details set Qty_r = Qty_r +@Qty where  id =@OD_ID"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Qty", SqlDbType.VarChar).Value = Qty
                        cmd.Parameters.Add("@OD_ID", SqlDbType.VarChar).Value = OD_ID
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    Else
                        sql = " Update Order_Details set Carat_r = Carat_r +@Returned_Carat where  id =@OD_ID"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Returned_Carat", SqlDbType.VarChar).Value = Returned_Carat
                        cmd.Parameters.Add("@OD_ID", SqlDbType.VarChar).Value = OD_ID
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If

                    ' The commit is reached only if every statement above ran without an
                    ' exception, so stock, audit, detail and counter changes land together.
                    transaction.Commit()

                Catch ex As Exception

                    ' On any exception the transaction is rolled back, the connection closed and
                    ' Transaction_Failed set to "1", which suppresses the refresh below. Finally
                    ' closes the connection on both paths.
                    If Not (transaction Is Nothing) Then
                        transaction.Rollback()
                    End If

                    If con.State = ConnectionState.Open Then
                        con.Close()
                    End If
                    Transaction_Failed = "1"
                    Call Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
                Finally

                    If con.State = ConnectionState.Open Then
                        con.Close()
                    End If
                End Try


                ' After success, the charges, return lines and totals are reloaded so the
                ' cancelled line drops out of the grid and the sums.
                If Transaction_Failed = "0" Then
                    Call Cls_Other_Functions.LocalizedMsgBox("Return Cancellation successfully done.")
                    P_Discount.Visible = False
                    load_Order_Charge_Details()
                    load_Order_Return_Details()
                    Load_Return_Sum()
                End If
            End If


        End If

    End Sub
    Private Sub Frm_Operations_Return_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Language, layout and hover translations are applied first, before any control text is
        ' set below.
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        Dim DT As DataTable
        con = New SqlClient.SqlConnection
        ' The connection string is the first appSettings entry by position, so the order of
        ' entries in the configuration file matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        ' Cleared so that a normal close asks for confirmation until save or print sets it.
        Skip_Close_Confirmation = 0

        ' calling USD currency
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.USD))

        Try
            ' The Try guards the Trim call: if Split_Flag is Nothing, the NullReferenceException
            ' is swallowed and the split-total controls stay hidden.
            If Split_Flag.Trim = "1" Then
                B_Setdiscount.Visible = False
                L_Gold_995.Visible = True
                T_Total_Gold_995.Visible = True
                L_Total_Money.Visible = True
                T_Total_Money.Visible = True
            End If
        Catch ex As Exception

        End Try


        ' Populate Source
        sql = " select Source FROM Setup_Source order by Source ASC "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        DT = New DataTable
        ' Load-time queries open and close the connection around each fill and use no transaction.
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG_Drop.DataSource = DT

        Try
            Dim I As Integer = 0
            ' Values are copied from DG_Drop up to but not including its last row, the blank entry
            ' row. Example: four sources give five grid rows, so indices 0–3 are added and the
            ' loop stops at I = 4. Any read error silently ends the filling.
            Do
                CB_Source.Items.Add(DG_Drop.Item(0, I).Value.ToString)
                I = I + 1
            Loop Until I = DG_Drop.Rows.Count - 1
        Catch ex As Exception

        End Try

        ' When the source is optional, it starts at the configured default.
        If Frm_Main.Sales_Source_Mandatory <> "1" Then
            CB_Source.Text = Frm_Main.Default_Sales_Source

        Else
            CB_Source.Text = "" ' This will  lead for  default Value
        End If

        If Frm_Main.Sales_VAT_Calculations = "1" Then
            P_VAT.Visible = True
        End If

        ' T_Total is editable only when exceeding the allowed discount is switched on.
        If Frm_Main.OP_Exceed_Allowed_Discount = "ON" Then
            T_Total.Enabled = True
        Else
            T_Total.Enabled = False
        End If

        ' Populate Warehouse
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        ' The warehouse list is locked only when Gen_Update_Warehouse is "OFF" and
        ' Dynamic_Warehouse is not 1; either switch alone unlocks it.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If


        Dim DT_WH As DataTable
        CB_Warehouse.Items.Clear()
        sql = " select Warehouse FROM Setup_warehouses Where Delete_Flag='0' Order by Warehouse asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        DT_WH = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_WH)
        con.Close()
        DG_Drop.DataSource = DT_WH
        Try

            Dim I As Integer = 0
            Do
                CB_Warehouse.Items.Add(DG_Drop.Item(0, I).Value.ToString)
                I = I + 1
            Loop Until I = DG_Drop.Rows.Count - 1

        Catch ex As Exception

        End Try
        ' A return-specific default warehouse takes precedence over the general default.
        If Frm_Main.Return_Default_Warehouse <> "" Then
            CB_Warehouse.Text = Frm_Main.Return_Default_Warehouse
        Else
            CB_Warehouse.Text = Frm_Main.Default_Warehouse
        End If


        ' Fixed positions and widths for the 1024x768 layout; other resolutions keep the designer
        ' layout.
        If Frm_Main.Screen_Resolution = "1024x768" Then
            Me.P_Ounce.Location = New Point(269, 660)
            Me.B_Close1.Location = New Point(45, 10)
            Me.P_Discount.Location = New Point(848, 390)
            Me.DG_Return_Details.Width = 800
            Me.DG_Buffer.Width = 980
        End If
        ' The return starts as unsaved; only a successful save or PRINT mode sets save to 1.
        save = 0
        If Receiver = "RENEW" Then

            Call load_Order_Charge_Details()
            Call load_Order_Return_Details()
            Call Load_Return_Sum()
        ElseIf Receiver <> "PRINT" Then
            Return_Date = CStr(Now)

            ' The new header is written with Return_number '0' and picks up the CB_Warehouse and
            ' CB_Source values set just above, so those defaults must be applied before this
            ' insert. The timestamp is also kept in Return_Date.
            sql = " Insert Into Order_Return ( Counter,warehouse,Return_number,Invoice_number,Entry_Date,Employee,Operation_Day,Operation_Day_Order_ID,Shift_Id,Source) values (@Counter,@Warehouse,'0',@Invoice_Number,@Entry_Date ,@Employee,@Operation_Day,@Operation_Day_Order_ID,@Shift_Id,@Source)"

            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Counter", SqlDbType.VarChar).Value = Frm_Main.Counter
            cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
            cmd.Parameters.Add("@Invoice_Number", SqlDbType.VarChar).Value = T_Invoice_Number.Text
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Return_Date
            cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
            cmd.Parameters.Add("@Operation_Day", SqlDbType.VarChar).Value = Frm_Main.Operation_Day
            cmd.Parameters.Add("@Operation_Day_Order_ID", SqlDbType.VarChar).Value = Frm_Main.Operation_Day_Order_ID
            cmd.Parameters.Add("@Shift_Id", SqlDbType.VarChar).Value = Frm_Main.Shift_Id
            cmd.Parameters.Add("@Source", SqlDbType.VarChar).Value = CB_Source.Text

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Call load_Order_Charge_Details()

        ElseIf Receiver = "PRINT" Then
            ' A printed return is already stored, so save = 1 lets the form close freely, and
            ' B_Save is relabelled to reprint only.
            save = 1
            Call load_Order_Return_Details()
            Call Load_Return_Sum()
            B_Save_Sales.Visible = False
            B_Save.Text = "RePrint Return"

        End If

        ' The refund option is hidden if either Allow_Refund_At_Return is "0" or Gen_Cash_RV_PV is
        ' "OFF".
        If Frm_Main.Allow_Refund_At_Return.Trim = "0" Then
            CB_REFUND.Visible = False
        End If

        ' Captured after the loads above, so Original_Buyer holds the client shown once the return
        ' is set up.
        Original_Buyer = T_Client.Text


        If Frm_Main.Gen_Cash_RV_PV = "OFF" Then
            CB_REFUND.Visible = False
        End If
    End Sub


End Class
