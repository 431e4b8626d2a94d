' Lists pending branch transfers (Approval_Required='1') from either the diamond log or the gems
' log, chosen by a radio button, and confirms their arrival in the target warehouse. A search
' builds a filtered, parameterized query, fills the shared table ds and binds it to the grid.
' Picking a row sets Count, and Fill_Variables copies that row into form-level fields.
' Receive_Item then runs one transaction that moves stock from pending to on-hand, writes an audit
' row and marks the log row received ('2'). Receive-all walks ds by Count through the same pair,
' and Load must run first because it creates the shared connection.
Imports System.Data.SqlClient
Public Class Frm_Operations_Transfer_Reception

    ''' <summary>
    ''' sql, con, cmd and adp are shared by every method; each query overwrites them, so one
    ''' operation's command must finish before the next one is built.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Currency As String
    Public Equivalent_LBP As String
    Public Receiver As String
    Public Email As String
    Public Cost_Price As String
    Public Inventory_ID_Source As String
    Public Inventory_ID_Target As String
    Private currencies As New List(Of CurrencyInfo)
    Dim T_ID As String
    Dim Barcode As String
    Dim Warehouse As String
    Dim Weight As String
    Dim Quantity As String
    Dim Description As String
    ''' <summary>
    ''' ds holds the latest search result. Fill_Variables reads it by row index Count, so it must
    ''' not be refilled between picking a row and receiving it.
    ''' </summary>
    Dim ds As New DataTable
    Dim Count As Integer
    Dim Target_Qty_Pending_In_Stock As String
    Dim Target_Weight_Pending_In_Stock As String
    Dim OD_ID As String
    Dim R_ID As String
    Dim Item_Type As String
    Dim Check_Trigger As String
    Dim Check_Stop_Discount As String
    Dim Stones_Qty As String
    Dim Carat As String
    Dim Inventory_Type As String
    Dim Qty As String
    Dim Qty_Stock As String
    Dim Total_Price As String
    Dim Item_Discount As String
    Dim Final_Price As String
    Dim Stock_ID As Integer
    Dim save As Integer
    Dim Skip_Close_Confirmation As Integer
    Dim W_Qty_In_Stock As String
    Dim W_Stock_ID As String
    Dim W_Weight_In_Stock As String
    Dim Counter As String
    ''' <summary>
    ''' Holds "0" or "1": "1" means a receive transaction was rolled back.
    ''' </summary>
    Dim Failed_Transaction As String = "0"
    Private Sub B_SEARCH_Click(sender As Object, e As EventArgs) Handles B_SEARCH.Click
        Try
            ' Closes a connection that an earlier error may have left open; the error from closing
            ' is ignored.
            con.Close()
        Catch
        End Try
        ' Diamond transfers come from Transfer_Branch_Log with Weight/QTY, and gems from
        ' Transfer_Branch_Log_Gems with Carat/Stones_QTY; only rows still awaiting approval ('1')
        ' are listed.
        If RB_Inventory_Type_Diamond.Checked = True Then
            sql = " Select ID,Transferred_by,TO_ID as [REF#],Entry_Date AS [Transfer Date],Source, 
                Target, Barcode, Description,  Weight, QTY "
            If CB_SHOW_IMAGES.Checked = True Then
                ' The optional image is taken from the first non-deleted Inventory row with the
                ' same barcode in the transfer's source warehouse.
                sql += " , (Select top(1) image_Db from Inventory 
                where inventory.Barcode=Transfer_Branch_log.Barcode and inventory.Warehouse=Transfer_Branch_log.Source
                    and inventory.Delete_Flag='0') as [Image] "
            End If
            sql += "    From  Transfer_Branch_Log where Approval_Required='1' "
        Else
            sql = " Select ID,Transferred_by,TO_ID as [REF#],Entry_Date AS [Transfer Date],Source, 
                Target, Barcode, Description,  Carat, Stones_QTY            
                    From  Transfer_Branch_Log_Gems where Approval_Required='1' "
        End If
        ' Each filter is appended only when its box has text, and the parameter block below adds
        ' the matching value under the same test; the two must stay in step or the query has an
        ' undeclared or unused parameter.
        If CB_Warehouse_Source.Text <> "" Then
            sql += " and Source =@Source "
        End If
        If CB_Warehouse_Target.Text <> "" Then
            sql += " and Target =@Target "
        End If
        If T_TO_ID.Text <> "" Then
            sql += " and TO_ID =@TO_ID "
        End If
        If T_Barcode.Text <> "" Then
            sql += " and Barcode =@Barcode "
        End If
        If T_Description.Text <> "" Then
            sql += " and Description =@Description "
        End If
        If CB_ALL_DATES.Checked = False Then
            ' Covers whole days: a start-of-day time is appended to the From picker text and a
            ' last-second time to the To picker text, so both end dates are included.
            sql += "  and entry_date between @Date_From and @Date_To "
        End If
        ' Clearing ds first keeps rows from an earlier search from piling up with the new ones.
        ds.Clear()
        Try
            ' Errors are ignored here, for example when the grid has no source with a Rows member.
            DG.DataSource.Rows.Clear()
        Catch
        End Try
        cmd = New SqlCommand(sql, con)
        If CB_Warehouse_Source.Text <> "" Then cmd.Parameters.AddWithValue("@Source", CB_Warehouse_Source.Text)
        If CB_Warehouse_Target.Text <> "" Then cmd.Parameters.AddWithValue("@Target", CB_Warehouse_Target.Text)
        If T_TO_ID.Text <> "" Then cmd.Parameters.AddWithValue("@TO_ID", T_TO_ID.Text)
        If T_Barcode.Text <> "" Then cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        If T_Description.Text <> "" Then cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        If CB_ALL_DATES.Checked = False Then
            cmd.Parameters.AddWithValue("@Date_From", DTP_From.Text & " 00:00:00 AM")
            cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Text & " 11:59:59 PM")
        End If
        adp = New SqlDataAdapter(cmd)
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds)
        con.Close()
        ' A view of its own each time: Mono's grid does not follow a bound table that is cleared and refilled.
        DG.DataSource = New DataView(ds)
        L_Total_Items.Text = "Total Items: " & ds.Rows.Count

        If CB_SHOW_IMAGES.Checked = True Then
            ' The cast and sizing sit in a Try, so if column 11 is missing or is not an image
            ' column, the layout step is skipped without a message.
            Try
                Dim imageColumn As DataGridViewImageColumn = DG.Columns(11)
                imageColumn.ImageLayout = DataGridViewImageCellLayout.Stretch
                DG.Columns(11).Width = 150
            Catch
            End Try
        End If
        DG.Columns(8).Width = 200
        DG.Columns(1).Visible = False
        ' With exactly one match, such as a scanned barcode followed by Enter, the row is handled
        ' as if it had been clicked, so the receive buttons appear without a click.
        If ds.Rows.Count = 1 Then
            DG.SelectedRows(0).Selected = True
            DG_CellContentClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub T_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode.TextChanged

    End Sub
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick


        ' Count is used as an index into ds, so it is taken from the picked row's own table row:
        ' the columns the search binds can be sorted by their headers, and then the grid row
        ' order no longer matches the table order.
        Count = ds.Rows.IndexOf(CType(DG.SelectedRows(0).DataBoundItem, DataRowView).Row)
        Fill_Variables()


        ' Both receive buttons stay hidden until a row has been picked, so Receive_Item always has
        ' filled variables.
        B_RECEIVE.Visible = True
        B_Receive_All.Visible = True

    End Sub
    ''' <summary>
    ''' Copies row Count of ds into the form fields that Receive_Item uses. Warehouse takes the
    ''' Target column, so the receipt changes stock in the destination warehouse. The radio button
    ''' must still match the last search, because each branch reads columns that only that branch's
    ''' query returns.
    ''' </summary>
    Sub Fill_Variables()
        If RB_Inventory_Type_Diamond.Checked = True Then
            T_ID = ds.Rows(Count).Item("ID")
            Barcode = ds.Rows(Count).Item("Barcode")
            Warehouse = ds.Rows(Count).Item("Target")
            Weight = ds.Rows(Count).Item("Weight")
            Quantity = ds.Rows(Count).Item("Qty")
            Description = ds.Rows(Count).Item("Description")

        Else
            T_ID = ds.Rows(Count).Item("ID")
            Barcode = ds.Rows(Count).Item("Barcode")
            Warehouse = ds.Rows(Count).Item("Target")
            Carat = ds.Rows(Count).Item("Carat")
            Stones_Qty = ds.Rows(Count).Item("Stones_Qty")
            Description = ds.Rows(Count).Item("Description")
        End If
    End Sub
    ''' <summary>
    ''' Receives the item described by the fields set in Fill_Variables. Every statement is joined
    ''' to one transaction, so the stock change, the audit row and the log update commit together or
    ''' not at all.
    ''' </summary>
    Sub Receive_Item()

        Dim tran As SqlTransaction = Nothing
        Try
            con.Open()
            tran = con.BeginTransaction()


            If RB_Inventory_Type_Diamond.Checked = True Then

                ' Finds the live Inventory row for this barcode in the target warehouse. If more
                ' than one row matches, only the first is used.
                sql = "Select ID,G_Item_Type,Inventory_Type,Qty,G_Weight_Gold
            from Inventory where delete_Flag='0' and Barcode=@Barcode 
            and warehouse=@Warehouse "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Barcode", Barcode)
                cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
                adp = New SqlDataAdapter(cmd)
                Dim dt_Iventory_Target As New DataTable
                cmd.Transaction = tran
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Iventory_Target)

                ' With no live row, the stock update and audit are skipped, but the transfer log
                ' row below is still marked received.
                If dt_Iventory_Target.Rows.Count = 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("The Item " & Barcode & " no longer exist. It will be skipped")
                Else

                    Inventory_ID_Target = dt_Iventory_Target.Rows(0).ItemArray(0).ToString
                    Item_Type = dt_Iventory_Target.Rows(0).ItemArray(1).ToString
                    Inventory_Type = dt_Iventory_Target.Rows(0).ItemArray(2).ToString

                    ' For these types only the count moves from pending to on-hand; other types
                    ' also move Weight into G_Weight_Gold. Example: Qty_Pending 3, Qty 5 and
                    ' Quantity 2 give Qty_Pending 1 and Qty 7.
                    If (Inventory_Type = "Purchase Order" And Item_Type = "Piece") Or Inventory_Type = "Production" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
                        sql = "Update Inventory set  Location=@Location, Qty_Pending = Qty_Pending - @Quantity, Qty= Qty + @Quantity
            Where ID = @ID 
                         "
                    Else
                        sql = "Update Inventory set  Location=@Location, Qty_Pending = Qty_Pending - @Quantity, Weight_Pending= Weight_Pending- @Weight
                    , Qty= Qty + @Quantity, G_Weight_Gold= G_Weight_Gold + @Weight 
            Where ID = @ID 
                         "
                    End If
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Location", CB_Location.Text)
                    cmd.Parameters.AddWithValue("@ID", Inventory_ID_Target)
                    cmd.Parameters.AddWithValue("@Quantity", Quantity)
                    cmd.Parameters.AddWithValue("@Weight", Weight)
                    cmd.Transaction = tran
                    cmd.ExecuteNonQuery()


                    ' Re-reads the row inside the same transaction so that the audit entry records
                    ' the balances after this update: Qty in column 0 and G_Weight_Gold in column
                    ' 1.
                    sql = "Select Qty,G_Weight_Gold
            from Inventory where delete_Flag='0' and Barcode=@Barcode and warehouse=@Warehouse "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Barcode", Barcode)
                    cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    cmd.Transaction = tran
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)

                    ' Entry_Date is the client clock's Now embedded as text, so its format follows
                    ' the machine's culture settings.
                    sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer To Warehouse',
            @Barcode,@Description,@Quantity,@Weight,'" & Now & "',
            'Inventory Add (Transfer) Confirmed' ,@Weight_Gold,@Stock_Qty)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Barcode)
                    cmd.Parameters.AddWithValue("@Description", Description)
                    cmd.Parameters.AddWithValue("@Quantity", Quantity)
                    cmd.Parameters.AddWithValue("@Weight", Weight)
                    cmd.Parameters.AddWithValue("@Weight_Gold", dt.Rows(0).ItemArray(1).ToString)
                    cmd.Parameters.AddWithValue("@Stock_Qty", dt.Rows(0).ItemArray(0).ToString)
                    cmd.Transaction = tran
                    cmd.ExecuteNonQuery()

                End If

                ' Setting Approval_Required to '2' takes the row out of the search, which lists
                ' only '1' rows. The receiver's name is stored in upper case.
                sql = " Update Transfer_Branch_Log Set  Approval_Required='2', Received_Date ='" & Now & "',
                    Received_By=@Received_By Where ID = @T_ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Received_By", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@T_ID", T_ID)
                cmd.Transaction = tran
                cmd.ExecuteNonQuery()
            Else

                '/////////GEMS
                'move over any thing saved in the transfer log and update the inventory

                sql = "Select ID,Carat,Stones_Qty
            from Stones_Inventory where delete_Flag='0' and Barcode=@Barcode 
            and warehouse=@Warehouse "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Barcode", Barcode)
                cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
                adp = New SqlDataAdapter(cmd)
                Dim dt_Iventory As New DataTable
                cmd.Transaction = tran
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Iventory)

                If dt_Iventory.Rows.Count = 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("The Item " & Barcode & " no longer exist. It will be skipped")
                Else

                    Inventory_ID_Target = dt_Iventory.Rows(0).ItemArray(0).ToString

                    ' Moves the sent Stones_Qty and Carat from the pending columns to the on-hand
                    ' columns. Example: Carat_Pending 4.5, Carat 10 and Carat sent 1.5 give 3 and
                    ' 11.5.
                    sql = "Update Stones_Inventory set Stones_Qty_Pending = Stones_Qty_Pending - @Stones_Qty, 
            Carat_Pending= Carat_Pending- @Carat
                    , Stones_Qty= Stones_Qty + @Stones_Qty, 
                    Carat= Carat + @Carat 
            Where ID = @ID 
                         "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", Inventory_ID_Target)
                    cmd.Parameters.AddWithValue("@Stones_Qty", Stones_Qty)
                    cmd.Parameters.AddWithValue("@Carat", Carat)
                    cmd.Transaction = tran
                    cmd.ExecuteNonQuery()

                    ' The column order differs from the diamond branch: Carat is column 0
                    ' (CT_Balance) and Stones_Qty is column 1 (Stones_Balance).
                    sql = "Select Carat,Stones_Qty
            from Stones_Inventory where delete_Flag='0' and Barcode=@Barcode
            and warehouse=@Warehouse "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Barcode", Barcode)
                    cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    cmd.Transaction = tran
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)

                    sql = "Insert into Gems_Audit_Log (Warehouse,Modified_By,Remarks,Barcode, 
                    Ct, Stones,Entry_Date, Action,CT_Balance,Stones_Balance) values (  @Warehouse,@Modified_By,
                'Transfer To Warehouse',@Barcode
                ,@Carat,
                @Stones_Qty,'" & Now & "'
                , 'Inventory Add (Transfer) Confirmed' ,@CT_Balance
                ,@Stones_Balance )"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Barcode)
                    cmd.Parameters.AddWithValue("@Carat", Carat)
                    cmd.Parameters.AddWithValue("@Stones_Qty", Stones_Qty)
                    cmd.Parameters.AddWithValue("@CT_Balance", dt.Rows(0).ItemArray(0).ToString)
                    cmd.Parameters.AddWithValue("@Stones_Balance", dt.Rows(0).ItemArray(1).ToString)
                    cmd.Transaction = tran
                    cmd.ExecuteNonQuery()

                End If

                sql = " Update Transfer_Branch_Log_Gems Set  Approval_Required='2', Received_Date ='" & Now & "',
                    Received_By=@Received_By Where ID = @T_ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Received_By", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@T_ID", T_ID)
                cmd.Transaction = tran
                cmd.ExecuteNonQuery()
            End If
            ' The commit comes only after the log update, so a failure at any earlier step rolls
            ' back the stock change and the audit row as well.
            tran.Commit()



        Catch ex As Exception
            If tran IsNot Nothing Then tran.Rollback()
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            ' After a rollback, the user sees a message and the failure is recorded for the
            ' caller, because nothing is rethrown.
            Cls_Other_Functions.LocalizedMsgBox("Transfer reception operations has failed. Please try again.")
            ' Flags the failure for the receive-all loop, which sets it back to "0" when it starts.
            Failed_Transaction = "1"

        Finally
            ' Ensure the connection is closed after the operation
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try


    End Sub

    Private Sub B_RECEIVE_Click(sender As Object, e As EventArgs) Handles B_RECEIVE.Click
        ' The search is re-run so the received row drops out of the list. ds is replaced, so the
        ' old Count no longer applies, and the button stays hidden until a new row is picked.
        Receive_Item()
        B_SEARCH_Click(Nothing, Nothing)
        B_RECEIVE.Visible = False
        T_Barcode.Clear()
        T_Barcode.Focus()
    End Sub

    Private Sub B_Receive_All_Click(sender As Object, e As EventArgs) Handles B_Receive_All.Click
        ' Asks for confirmation with No as the default button; any other answer leaves the form
        ' untouched.
        If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to receive all items ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm !") = vbYes Then
            B_Receive_All.Visible = False
            Count = 0
            Failed_Transaction = "0"
            ' Walks ds by index from 0 up to DG.Rows.Count - 2, in table order whatever the grid
            ' sort is. For example, a grid Rows.Count of 4 processes ds rows 0, 1 and 2.
            Do Until Count = DG.Rows.Count - 1
                ' A failure is checked at the start of the next pass, so the rest of the items are
                ' left unprocessed. Items received before the failure stay committed, because each
                ' item has its own transaction.
                If Failed_Transaction = "0" Then
                    Fill_Variables()
                    Receive_Item()
                Else
                    Try
                        con.Close()
                    Catch
                    End Try
                    Me.Close()
                    Exit Do
                End If
                Count += 1
            Loop
            ' The success message appears only when no item failed; the form closes in either
            ' case.
            If Failed_Transaction = "0" Then
                Cls_Other_Functions.LocalizedMsgBox("All Items Successfull Received")
            End If

            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs before everything else: it applies language and layout, creates the shared connection
    ''' from the first appSettings entry, and fills the filter and location lists.
    ''' </summary>
    Private Sub Frm_Operations_Inventory_Transfers_Reception_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlClient.SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        DG.RowTemplate.Height = Frm_Main.Row_Template_Height
        Counter = Frm_Main.Counter

        CB_Warehouse_Source.Items.Clear()
        sql = " select Warehouse FROM Setup_warehouses Where Delete_Flag='0' Order by Warehouse asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dts As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dts)
        con.Close()
        ' The hidden grid DG_Temp serves only as a row source for filling the combo boxes.
        DG_Temp.DataSource = dts
        Dim Row_Index As Integer
        Try
            Row_Index = 0
            ' Copies column 0 of each DG_Temp row and stops one short of Rows.Count. The Try ends
            ' the loop without a message when a read goes past the last row, for example when the
            ' table is empty.
            Do
                CB_Warehouse_Source.Items.Add(DG_Temp.Item(0, Row_Index).Value.ToString)
                Row_Index += 1
            Loop Until Row_Index = DG_Temp.Rows.Count - 1
        Catch
        End Try

        CB_Warehouse_Target.Items.Clear()
        ' The target list is bound to the user's warehouses held by the main form and starts at
        ' the default warehouse.
        CB_Warehouse_Target.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse_Target.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse_Target.Text = Frm_Main.Default_Warehouse.ToString

        CB_Location.Items.Clear()
        sql = " select Location FROM Setup_Location where delete_Flag='0' Order by Location asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt3 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt3)
        con.Close()
        DG_Temp.DataSource = dt3
        Try
            Row_Index = 0
            Do
                CB_Location.Items.Add(DG_Temp.Item(0, Row_Index).Value.ToString)
                Row_Index += 1
            Loop Until Row_Index = DG_Temp.Rows.Count - 1
        Catch
        End Try

        ' The default target is set again after the location lists are loaded.
        CB_Warehouse_Target.Text = Frm_Main.Default_Warehouse.ToString
        ' The target warehouse can be changed only when Gen_Update_Warehouse is not "OFF" or
        ' Dynamic_Warehouse is 1; otherwise searches stay on the default warehouse.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse_Target.Enabled = False
        Else
            CB_Warehouse_Target.Enabled = True
        End If
        'Disable sorting
        For Each column As DataGridViewColumn In DG.Columns
            ' Only the designer's columns are here at Load. The columns the search binds keep
            ' their header sorting, and the picked row is found in ds by its table row.
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    Private Sub T_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode.KeyPress
        ' Apostrophes (ASCII 39) are dropped as they are typed, and Enter runs the search, so
        ' scanning a barcode that ends with Enter filters at once.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then

            B_SEARCH_Click(Nothing, Nothing)

        End If
    End Sub
End Class
