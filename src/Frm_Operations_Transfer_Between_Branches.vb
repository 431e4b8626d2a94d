' Moves inventory items between warehouses as a batch called a transfer order. The user first
' starts an order, which reserves an order number. Then the user looks up an item by barcode or
' external reference in the source warehouse and adds it. Each add runs one SQL transaction: it
' lowers stock on the source row, raises stock (or pending stock when approval is needed) on the
' target warehouse's row for the same barcode, and copies the source row there when none exists;
' it also writes two audit entries and one transfer-log entry. Clicking a grid entry reverses it
' the same way. All handlers share one connection, command and adapter held in fields, and the
' search handlers leave item-type fields that the add and delete handlers read.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Configuration
Imports System.Drawing.Printing
Public Class Frm_Operations_Transfer_Between_Branches
    ''' <summary>
    ''' Shared by every handler. Each query rebuilds sql, cmd and adp in turn, and con is only
    ''' created in the Load handler, so no database handler can run before Load.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Currency As String
    Public Equivalent_LBP As String
    Public Receiver As String
    Public Email As String
    Public Cost_Price, Inventory_ID_Source, Inventory_ID_Target As String
    Private currencies As New List(Of CurrencyInfo)
    ''' <summary>
    ''' Barcode_Used holds the barcode of the last successful search. B_Add_Click compares it with
    ''' the textbox so that a barcode typed after searching can't be moved with the previous item's
    ''' quantities. The two Target_*_Pending fields carry computed pending totals into the update
    ''' statements.
    ''' </summary>
    Dim Barcode_Used, Target_Qty_Pending_In_Stock, Target_Weight_Pending_In_Stock As String
    ''' <summary>
    ''' Item_Type and Inventory_Type are set by the search handlers and decide which branch both the
    ''' add and the delete handlers take.
    ''' </summary>
    Dim OD_ID, R_ID, Item_Type, Check_Trigger, Check_Stop_Discount, Carat, Inventory_Type, Qty, Qty_Stock, Total_Price, Item_Discount, Final_Price As String
    ''' <summary>
    ''' TO_ID is the transfer order number set by B_START_TRANSFER_Click and groups every
    ''' transfer-log row shown in the grid. TL_ID is the ID of the last transfer-log row inserted,
    ''' which Print_Slip prints.
    ''' </summary>
    Dim TL_ID, TO_ID As String
    Public Sold_Warehouse As String, Balance_Before As String, Balance_After As String, Client_ID As String
    Public Return_Number, Entry_Date, Weight_Gold, Weight_Silver, Stock_Type As String
    ''' <summary>
    ''' Stock_ID receives the ID of a newly created target inventory row.
    ''' </summary>
    Dim Stock_ID, save As Integer
    Dim Skip_Close_Confirmation As Integer
    ''' <summary>
    ''' Working values for the target warehouse row: its ID, and its quantity and weight after
    ''' adding or removing the moved amount.
    ''' </summary>
    Dim W_Qty_In_Stock, W_Stock_ID As String
    Dim W_Weight_In_Stock, Counter As String
    Private Sub T_External_Ref_Number_TextChanged(sender As Object, e As EventArgs) Handles T_External_Ref_Number.TextChanged

    End Sub
    Private Sub T_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode.TextChanged

    End Sub
    ''' <summary>
    ''' Looks up the item by external reference in the source warehouse instead of by barcode. With
    ''' several matches, ordering by qty descending makes the row with the most stock win. It fills
    ''' the same fields as B_Search_Click and also writes the found barcode into T_Barcode, so
    ''' Barcode_Used matches the textbox and B_Add_Click will accept it.
    ''' </summary>
    Private Sub B_Search_External_Click(sender As Object, e As EventArgs) Handles B_Search_External.Click
        sql = "Select ID,Qty,G_Weight_Gold,Description,G_Item_Type,Inventory_Type,Barcode,Image_DB 
            from Inventory where delete_Flag='0'
            and External_Ref_Number=@External_Ref_Number 
            and warehouse=@Warehouse order by qty desc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Source.Text)
        adp = New SqlDataAdapter(cmd)
        Dim DA As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DA)
        con.Close()
        ' No row means nothing matches in the selected source warehouse. All entry fields are
        ' cleared so a stale quantity or weight can't be added.
        If DA.Rows.Count = 0 Then
            LocalizedMsgBox("Barcode Doesn't Exist")
            T_Description.Clear()
            T_External_Ref_Number.Clear()
            T_Barcode.Clear()
            T_External_Ref_Number.Focus()
            T_Qty_Source.Clear()
            T_Qty_Target.Clear()
            T_Weight_Target.Clear()
            T_Weight_Source.Clear()
        Else
            ' Inventory_ID_Source is the row that will be debited. The column positions follow the
            ' SELECT list, so reordering that list changes what lands in each field.
            Inventory_ID_Source = DA.Rows(0).ItemArray(0).ToString()
            T_Qty_Source.Text = DA.Rows(0).ItemArray(1).ToString()
            T_Weight_Source.Text = DA.Rows(0).ItemArray(2).ToString()
            T_Description.Text = DA.Rows(0).ItemArray(3).ToString()
            Item_Type = DA.Rows(0).ItemArray(4).ToString()
            Inventory_Type = DA.Rows(0).ItemArray(5).ToString()
            ' The barcode is read by column name, so the textbox always shows the barcode of the
            ' chosen row.
            T_Barcode.Text = DA.Rows(0).Item("Barcode").ToString()
            Barcode_Used = T_Barcode.Text

            ' VB gives And priority over Or, so this reads (Purchase Order and Piece) or
            ' Production or Diamond PO or Gold PO. For example, a Production item whose Item_Type
            ' is Bulk still lands here. These items move by quantity only, so the target weight is
            ' copied from the source and locked; other items let the user type the weight to move.
            If Inventory_Type = "Purchase Order" And Item_Type = "Piece" Or Inventory_Type = "Production" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
                T_Weight_Target.Text = T_Weight_Source.Text
                T_Weight_Target.ReadOnly = True
            Else
                T_Weight_Target.ReadOnly = False
            End If
            ' Images are only loaded when they are stored in the database. A null or unreadable
            ' Image_DB throws in the cast or in FromStream, and the catch just clears the picture.
            If Frm_Main.Images_Location = "DB" Then
                Try
                    Dim ms As New IO.MemoryStream(DirectCast(DA.Rows(0).Item("Image_DB"), Byte()))
                    PB_Gallery1.BackgroundImage = Image.FromStream(ms)
                    ms.Dispose()
                Catch
                    PB_Gallery1.BackgroundImage = Nothing
                End Try
            End If
            ' When auto-add is on and an order has already been started, a successful lookup
            ' immediately runs the add. It uses the typed target quantity, or 1 when that box is
            ' empty.
            If Frm_Main.Transfer_Branch_Auto_Add.ToString.Trim = "1" And TO_ID <> "" Then
                B_Add_Click(Nothing, Nothing)
            End If
        End If

    End Sub
    ''' <summary>
    ''' After confirmation, reverses one transfer-log entry inside one transaction. It removes the
    ''' moved quantity (and weight for bulk items) from the target warehouse row, puts it back on
    ''' the source row, writes two audit entries, soft-deletes the log row, and reloads the grid and
    ''' total. The branch, and whether pending or on-hand target stock is reduced, follow the
    ''' current Inventory_Type, Item_Type and approval checkbox, not values stored on the log row.
    ''' The clicked entry is read through DG.SelectedRows(0), so a row must be selected.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        Dim msg = "Are you sure you want to Delete the Selected Entry ?"
        Dim style = 276
        Dim title = "Confirm Delete !"
        ' Deletion only goes ahead on a Yes answer; any other answer leaves the entry and stock
        ' untouched.
        Dim response = LocalizedMsgBox(msg, style, title)
        If response = MsgBoxResult.Yes Then
            Dim tranSql As SqlTransaction = Nothing
            Dim save = "0"
            Try
                con.Open()
                tranSql = con.BeginTransaction()
                ' Uses the same quantity-only test as the search handlers, with the same
                ' And-before-Or grouping.
                If Inventory_Type = "Purchase Order" And Item_Type = "Piece" Or Inventory_Type = "Production" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
                    sql = "Select ID,Qty,Qty_Pending  from Inventory where 
                    Barcode=@Barcode 
                    and Warehouse=@Warehouse 
                and delete_Flag='0' "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Barcode", DG.Item("Barcode", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Warehouse", DG.Item("Target", DG.SelectedRows(0).Index).Value.ToString)
                    adp = New SqlDataAdapter(cmd)
                    Dim TBL_SH As New DataTable
                    cmd.Transaction = tranSql
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(TBL_SH)

                    ' Rows(0) requires the barcode to still exist in the target warehouse. If it
                    ' doesn't, the index throws and the catch rolls everything back.
                    Inventory_ID_Target = TBL_SH.Rows(0).Item("ID")

                    W_Qty_In_Stock = TBL_SH.Rows(0).Item("Qty")
                    ' Computes the new on-hand target quantity; for example, a target Qty of 6
                    ' with a logged QTY of 2 gives 4. The pending figure below is reduced the same
                    ' way, and the approval checkbox picks which of the two is written.
                    W_Qty_In_Stock = CInt(W_Qty_In_Stock) - CInt(DG.Item("QTY", DG.SelectedRows(0).Index).Value.ToString)

                    Target_Qty_Pending_In_Stock = TBL_SH.Rows(0).Item("Qty_Pending")
                    Target_Qty_Pending_In_Stock = CInt(Target_Qty_Pending_In_Stock) - CInt(DG.Item("QTY", DG.SelectedRows(0).Index).Value.ToString)

                    If CB_Approval_Needed.Checked Then
                        sql = " Update Inventory set Qty_Pending = @Qty_Pending
                                where ID = @ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Qty_Pending", Target_Qty_Pending_In_Stock)
                        cmd.Parameters.AddWithValue("@ID", Inventory_ID_Target)
                        cmd.Transaction = tranSql
                        cmd.ExecuteNonQuery()

                        ' Clears the approval flag on every log row whose barcode matches the
                        ' target inventory row, not only on the entry being cancelled.
                        sql = " Update Transfer_Branch_Log set Approval_Required = '0'
                                where Barcode in(select Barcode from inventory where ID= @ID )"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@ID", Inventory_ID_Target)
                        cmd.Transaction = tranSql
                        cmd.ExecuteNonQuery()
                    Else
                        sql = " Update Inventory set Qty = @Qty 
                                where ID = @ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Qty", W_Qty_In_Stock)
                        cmd.Parameters.AddWithValue("@ID", Inventory_ID_Target)
                        cmd.Transaction = tranSql
                        cmd.ExecuteNonQuery()
                    End If

                    ' This second lookup finds the source warehouse's row for the same barcode,
                    ' whose stock gets the moved amount back.
                    sql = " Select ID,Qty,Qty_Pending from  Inventory where 
                    Barcode=@Barcode 
                    and Warehouse=@Warehouse 
                and delete_Flag='0' "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Barcode", DG.Item("Barcode", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Warehouse", DG.Item("Source", DG.SelectedRows(0).Index).Value.ToString)
                    adp = New SqlDataAdapter(cmd)
                    Dim TBL_SH2 As New DataTable
                    cmd.Transaction = tranSql
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(TBL_SH2)
                    Inventory_ID_Source = TBL_SH2.Rows(0).Item("ID")

                    Dim W_Qty_In_Stock4 As String = TBL_SH2.Rows(0).Item("Qty")
                    ' The source gets its quantity back; for example, a source Qty of 3 plus a
                    ' logged QTY of 2 returns the row to 5.
                    W_Qty_In_Stock4 = CDbl(W_Qty_In_Stock4) + CDbl(DG.Item("QTY", DG.SelectedRows(0).Index).Value.ToString)

                    sql = " Update Inventory set Qty = @Qty 
                                where ID = @ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Qty", W_Qty_In_Stock4)
                    cmd.Parameters.AddWithValue("@ID", Inventory_ID_Source)
                    cmd.Transaction = tranSql
                    cmd.ExecuteNonQuery()

                    ' Audit entry for the source warehouse, with positive quantity and weight.
                    ' Stock_Qty is the restored source quantity.
                    sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Cancel Transfer From Warehouse',@Barcode,
            @Description,@Qty,@G_Weight_Gold,@Entry_Date,
            'Inventory Add ' ,@Weight_Gold,@Stock_Qty)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", DG.Item("Source", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", DG.Item("Barcode", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Description", DG.Item("Description", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Qty", DG.Item("QTY", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@G_Weight_Gold", DG.Item("Weight", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                    cmd.Parameters.AddWithValue("@Weight_Gold", DG.Item("Weight", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Stock_Qty", W_Qty_In_Stock4)
                    cmd.Transaction = tranSql
                    cmd.ExecuteNonQuery()
                    ' The target audit entry's remarks and Source text depend on the approval
                    ' mode. Its Qty and weight are negated by prefixing a minus sign to the grid
                    ' text, so a logged 2 is written as -2.
                    If CB_Approval_Needed.Checked Then
                        sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,
                    @Employee,'Cancel Transfer To Warehouse',
            @Barcode,@Description,
            @Qty,@G_Weight_Gold,@Entry_Date,
            'Cancel Inventory Add (Transfer) Pending' ,
            @Weight_Gold,@Stock_Qty)"
                    Else
                        sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,
                    'Transfer To Warehouse',
            @Barcode,
            @Description,
            @Qty,
            @G_Weight_Gold,@Entry_Date,
            'Cancel Inventory Add (Transfer)' ,
            @Weight_Gold,@Stock_Qty)"
                    End If

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", DG.Item("Target", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", DG.Item("Barcode", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Description", DG.Item("Description", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Qty", "-" & DG.Item("QTY", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@G_Weight_Gold", "-" & DG.Item("Weight", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                    cmd.Parameters.AddWithValue("@Weight_Gold", DG.Item("Weight", DG.SelectedRows(0).Index).Value.ToString)
                    ' Stock_Qty here is the reduced on-hand target quantity, even when only
                    ' pending stock was changed.
                    cmd.Parameters.AddWithValue("@Stock_Qty", W_Qty_In_Stock)
                    cmd.Transaction = tranSql
                    cmd.ExecuteNonQuery()
                ElseIf Inventory_Type = "Purchase Order" And Item_Type = "Bulk" Then
                    sql = "Select ID,Qty,G_Weight_Gold,Qty_Pending,Weight_Pending from Inventory where 
                    Barcode=@Barcode 
                    and Warehouse=@Warehouse 
                        and delete_Flag='0' "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Barcode", DG.Item("Barcode", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Warehouse", DG.Item("Target", DG.SelectedRows(0).Index).Value.ToString)
                    adp = New SqlDataAdapter(cmd)
                    Dim TBL_SH As New DataTable
                    cmd.Transaction = tranSql
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(TBL_SH)

                    Inventory_ID_Target = TBL_SH.Rows(0).Item("ID")
                    W_Stock_ID = TBL_SH.Rows(0).Item("ID")
                    W_Qty_In_Stock = TBL_SH.Rows(0).Item("Qty")
                    W_Weight_In_Stock = TBL_SH.Rows(0).Item("G_Weight_Gold")

                    W_Qty_In_Stock = CInt(W_Qty_In_Stock) - CInt(DG.Item("QTY", DG.SelectedRows(0).Index).Value.ToString)
                    ' Both operands are strings; VB converts them to Double for the subtraction,
                    ' so a stock weight of "10.5" and a logged weight of "2.5" give 8.
                    W_Weight_In_Stock = W_Weight_In_Stock - DG.Item("Weight", DG.SelectedRows(0).Index).Value.ToString

                    Target_Qty_Pending_In_Stock = TBL_SH.Rows(0).Item("Qty_Pending")
                    Target_Qty_Pending_In_Stock = CInt(Target_Qty_Pending_In_Stock) - CInt(DG.Item("QTY", DG.SelectedRows(0).Index).Value.ToString)


                    Target_Weight_Pending_In_Stock = TBL_SH.Rows(0).Item("Weight_Pending")
                    Target_Weight_Pending_In_Stock = Target_Weight_Pending_In_Stock - DG.Item("Weight", DG.SelectedRows(0).Index).Value.ToString

                    sql = "Select ID,Qty,G_Weight_Gold,Qty_Pending,Weight_Pending from Inventory where 
                    Barcode=@Barcode 
                    and Warehouse=@Warehouse 
                        and delete_Flag='0' "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Barcode", DG.Item("Barcode", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Warehouse", DG.Item("Source", DG.SelectedRows(0).Index).Value.ToString)
                    adp = New SqlDataAdapter(cmd)
                    Dim TBL_SH2 As New DataTable
                    cmd.Transaction = tranSql
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(TBL_SH2)
                    Dim W_Qty_In_Stock2 As String = TBL_SH2.Rows(0).Item("Qty")
                    Inventory_ID_Source = TBL_SH2.Rows(0).Item("ID")
                    Dim W_Weigt_In_Stock_2 As String = TBL_SH2.Rows(0).Item("G_Weight_Gold")

                    ' Quantity and weight return to the source row; for example, Qty 3 and weight
                    ' 7.5 with a logged 2 and 2.5 become 5 and 10.
                    W_Qty_In_Stock2 = CDbl(W_Qty_In_Stock2) + CDbl(DG.Item("QTY", DG.SelectedRows(0).Index).Value.ToString)
                    W_Weigt_In_Stock_2 = CDbl(W_Weigt_In_Stock_2) + CDbl(DG.Item("Weight", DG.SelectedRows(0).Index).Value.ToString)

                    sql = " Update Inventory set Qty = @Qty, 
                        G_Weight_Gold = @G_Weight_Gold 
                    where ID = @ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Qty", W_Qty_In_Stock2)
                    cmd.Parameters.AddWithValue("@G_Weight_Gold", W_Weigt_In_Stock_2)
                    cmd.Parameters.AddWithValue("@ID", Inventory_ID_Source)
                    cmd.Transaction = tranSql
                    cmd.ExecuteNonQuery()

                    ' Both statements take their values from the one parameter set below. Each
                    ' statement only references its own names, so one command serves either
                    ' approval mode.
                    If CB_Approval_Needed.Checked Then

                        sql = " Update Inventory set 
                Qty_Pending = @Qty_Pending, 
                Weight_Pending = @Weight_Pending 
                    where ID = @ID"
                    Else

                        sql = " Update Inventory set 
                Qty = @Qty, 
            G_Weight_Gold = @G_Weight_Gold 
                    where ID = @ID"
                    End If
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Qty_Pending", Target_Qty_Pending_In_Stock)
                    cmd.Parameters.AddWithValue("@Weight_Pending", Target_Weight_Pending_In_Stock)
                    cmd.Parameters.AddWithValue("@Qty", W_Qty_In_Stock)
                    cmd.Parameters.AddWithValue("@G_Weight_Gold", W_Weight_In_Stock)
                    cmd.Parameters.AddWithValue("@ID", W_Stock_ID)
                    cmd.Transaction = tranSql
                    cmd.ExecuteNonQuery()

                    ' Source-side audit entry for the reversal. Weight_Gold and Stock_Qty carry
                    ' the restored source totals.
                    sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,
                        @Employee,
                        'Cancel Transfer From Warehouse',@Barcode,
                        @Description,@Qty,
                        @G_Weight_Gold,
                        @Entry_Date,'Cancel Inventory Deduct (Transfer)' ,
                        @Weight_Gold,@Stock_Qty )"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", DG.Item("Source", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", DG.Item("Barcode", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Description", DG.Item("Description", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Qty", DG.Item("QTY", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@G_Weight_Gold", DG.Item("Weight", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                    cmd.Parameters.AddWithValue("@Weight_Gold", W_Weigt_In_Stock_2)
                    cmd.Parameters.AddWithValue("@Stock_Qty", W_Qty_In_Stock2)
                    cmd.Transaction = tranSql
                    cmd.ExecuteNonQuery()

                    ' The target-side audit text is the same in both approval modes. Description
                    ' and Qty are written with a leading minus sign.
                    If CB_Approval_Needed.Checked Then
                        sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,
                        @Employee,'Cancel Transfer To Warehouse',
                        @Barcode,
                @Description,@Qty,
                @G_Weight_Gold,@Entry_Date,
                'Cancel Inventory Add (Transfer) Pending' ,@Weight_Gold,@Stock_Qty)"
                    Else
                        sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,
                        @Employee,'Cancel Transfer To Warehouse',
                        @Barcode,
                @Description,@Qty,
                @G_Weight_Gold,@Entry_Date,
                'Cancel Inventory Add (Transfer) Pending' ,@Weight_Gold,@Stock_Qty)"
                    End If

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", DG.Item("Target", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", DG.Item("Barcode", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Description", "-" & DG.Item("Description", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Qty", "-" & DG.Item("QTY", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@G_Weight_Gold", DG.Item("Weight", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                    cmd.Parameters.AddWithValue("@Weight_Gold", W_Weight_In_Stock)
                    cmd.Parameters.AddWithValue("@Stock_Qty", W_Qty_In_Stock)
                    cmd.Transaction = tranSql
                    cmd.ExecuteNonQuery()
                End If
                ' The log row is soft-deleted and stamped with the upper-cased user and the time
                ' rather than removed, so the reload below no longer lists it.
                sql = "Update Transfer_Branch_Log Set Delete_Flag='1', 
            Delete_USer=@Delete_User, 
            Delete_Date =@Delete_Date Where ID =@ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@ID", DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString)
                cmd.Transaction = tranSql
                cmd.ExecuteNonQuery()


                ' Reloads the order's remaining entries, newest first. The left join pulls the
                ' external reference from the source warehouse's inventory row, and entries whose
                ' source row is gone still appear with a blank reference.
                sql = "				SELECT 
    t.Source, 
    t.Target, 
    t.Barcode, 
    t.Description,  
    t.Weight, 
    t.QTY,
    i.External_ref_Number,T.ID
FROM 
    Transfer_Branch_Log t
LEFT JOIN 
    Inventory i ON t.Barcode = i.Barcode and t.source=i.warehouse
WHERE 
    t.TO_ID = @TO_ID and t.Delete_Flag='0'
ORDER BY 
    t.id DESC

"
                cmd = New SqlCommand(sql, con)
                ' If(TO_ID, "") passes an empty string when no order has been started, so the
                ' query matches no log rows.
                cmd.Parameters.AddWithValue("@TO_ID", If(TO_ID, ""))
                adp = New SqlDataAdapter(cmd)
                Dim DT As New DataTable
                cmd.Transaction = tranSql
                cmd.ExecuteNonQuery()
                adp.Fill(DT)

                DG.DataSource = DT
                ' The warehouse choices are locked while the order has entries and can only change
                ' again once it is empty.
                If DT.Rows.Count > 0 Then
                    CB_Warehouse_Source.Enabled = False
                    CB_Warehouse_Target.Enabled = False
                Else
                    CB_Warehouse_Source.Enabled = True
                    CB_Warehouse_Target.Enabled = True
                End If
                ' SUM over no rows yields NULL, which ToString shows as an empty box rather than
                ' 0.
                sql = " Select sum(Qty) from Transfer_Branch_Log
                Where TO_ID=@TO_ID and Delete_Flag='0'  
                "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@TO_ID", If(TO_ID, ""))
                adp = New SqlDataAdapter(cmd)

                Dim SU As New DataTable
                cmd.Transaction = tranSql
                cmd.ExecuteNonQuery()
                adp.Fill(SU)

                T_TOTAL_COUNT.Text = SU.Rows(0).ItemArray(0).ToString()

                ' The commit comes only after the grid and total are refreshed. Those reads run
                ' inside the transaction and so see its uncommitted changes.
                tranSql.Commit()

            Catch ex As Exception
                If Not tranSql Is Nothing Then
                    tranSql.Rollback()
                End If

                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                save = "1"
                LocalizedMsgBox("Transfer between branched operations has failed. Please try again.")

            Finally
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If

            End Try
        End If
    End Sub

    Private Sub CB_Approval_Needed_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Approval_Needed.CheckedChanged

    End Sub

    ''' <summary>
    ''' Opens the print form for the whole transfer order, using the dynamic layout when it is
    ''' enabled. A template is only set when one of the two template radio buttons is checked;
    ''' otherwise the print form keeps its earlier receiver value. This form then closes, so
    ''' printing ends the order on this screen.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Frm_Main.Dynamic_Print_Layouts = "1" Then
            If CR_TEMPLATE2.Checked = True Then
                Frm_Print_Transfer_Dynamic.receiver = "Template2"
            ElseIf CR_TEMPLATE3.Checked = True Then
                Frm_Print_Transfer_Dynamic.receiver = "Template3"
            End If

            Frm_Print_Transfer_Dynamic.Order_By = CB_Order_By.Text
            Frm_Print_Transfer_Dynamic.TO_ID = TO_ID
            Frm_Print_Transfer_Dynamic.Show()
        Else
            Frm_Print_Transfer_Branch.TO_ID = TO_ID
            Frm_Print_Transfer_Branch.Show()
        End If
        Close()
    End Sub

    Private Sub B_CLose_Click(sender As Object, e As EventArgs) Handles B_CLose.Click
        Me.Close()


    End Sub

    Private Sub CB_Warehouse_Target_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse_Target.SelectedIndexChanged

    End Sub

    Private Sub CB_Warehouse_Source_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse_Source.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Reserves a transfer order number by inserting a placeholder row into
    ''' Transfer_Branch_Log_O_ID and reading SCOPE_IDENTITY; every later add is filed under it.
    ''' Nothing happens when source and target match, and once TO_ID is set, further clicks do
    ''' nothing.
    ''' </summary>
    Private Sub B_START_TRANSFER_Click(sender As Object, e As EventArgs) Handles B_START_TRANSFER.Click
        If CB_Warehouse_Source.Text = CB_Warehouse_Target.Text Then
            LocalizedMsgBox("Source And Target Warehouses Are The Same")
        Else
            ' An unset String is Nothing, which VB's = operator treats as equal to an empty
            ' string, so the first click also passes this test.
            If TO_ID = "" Then
                sql = "Insert into Transfer_Branch_Log_O_ID (Dummy_Field)
            values ('') ; SELECT SCOPE_IDENTITY()"
                cmd = New SqlCommand(sql, con)
                con.Open()
                TO_ID = cmd.ExecuteScalar()
                con.Close()
                ' Locking the approval checkbox fixes pending versus on-hand handling for the
                ' whole order. Enabling Add here is what allows adding only after an order exists.
                CB_Approval_Needed.Enabled = False
                B_Add.Enabled = True
                B_START_TRANSFER.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Barcode lookup in the selected source warehouse. It fills the source quantity, weight and
    ''' description, records Item_Type and Inventory_Type for the add and delete handlers, and
    ''' remembers the barcode in Barcode_Used.
    ''' </summary>
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        PB_Gallery1.BackgroundImage = Nothing
        sql = "Select ID,Qty,G_Weight_Gold,Description,G_Item_Type,Inventory_Type,Image_DB 
            from Inventory where delete_Flag='0' and Barcode=@Barcode 
            and warehouse=@Warehouse "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Source.Text)
        adp = New SqlDataAdapter(cmd)
        ' Allows up to 360 seconds for this query.
        cmd.CommandTimeout = 360
        Dim DA As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DA)
        con.Close()
        If DA.Rows.Count = 0 Then
            LocalizedMsgBox("Barcode Doesn't Exist")
            T_Description.Clear()
            T_External_Ref_Number.Clear()
            T_Barcode.Clear()
            T_Barcode.Focus()
            T_Qty_Source.Clear()
            T_Qty_Target.Clear()
            T_Weight_Target.Clear()
            T_Weight_Source.Clear()
        Else

            ' If several rows share the barcode in this warehouse, the first row returned is used.
            Inventory_ID_Source = DA.Rows(0).ItemArray(0).ToString()
            T_Qty_Source.Text = DA.Rows(0).ItemArray(1).ToString()
            T_Weight_Source.Text = DA.Rows(0).ItemArray(2).ToString()
            T_Description.Text = DA.Rows(0).ItemArray(3).ToString()
            Item_Type = DA.Rows(0).ItemArray(4).ToString()
            Inventory_Type = DA.Rows(0).ItemArray(5).ToString()
            Barcode_Used = T_Barcode.Text
            If Inventory_Type = "Purchase Order" And Item_Type = "Piece" Or Inventory_Type = "Production" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
                T_Weight_Target.Text = T_Weight_Source.Text
                T_Weight_Target.ReadOnly = True
            Else
                T_Weight_Target.ReadOnly = False
            End If
            If Frm_Main.Images_Location = "DB" Then
                Try
                    Dim ms As New IO.MemoryStream(DirectCast(DA.Rows(0).Item("Image_DB"), Byte()))
                    PB_Gallery1.BackgroundImage = Image.FromStream(ms)
                    ms.Dispose()
                Catch
                    PB_Gallery1.BackgroundImage = Nothing
                End Try
            End If
            If Frm_Main.Transfer_Branch_Auto_Add.ToString.Trim = "1" And TO_ID <> "" Then
                B_Add_Click(Nothing, Nothing)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Moves the typed quantity (and weight for bulk items) from the source warehouse row to the
    ''' target warehouse row in one transaction. It also records the move in the audit log and under
    ''' the current transfer order, then refreshes the grid and total. Validation failures return
    ''' before the transaction starts. Because those returns leave the Try block, the printing and
    ''' field clearing after End Try are skipped for them, while a failed transaction still clears
    ''' the fields.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click

        Dim tranSql As SqlTransaction = Nothing
        Dim save = "0"
        Try
            ' Closes the shared connection in case an earlier handler left it open, so the Open
            ' below doesn't throw; any error from closing is ignored.
            con.Close()
        Catch
        End Try

        Try


            If CB_Warehouse_Source.Text = "" Or CB_Warehouse_Target.Text = "" Then
                LocalizedMsgBox("Warehouses are mandatory")
                Return
            End If

            If CB_Warehouse_Source.Text = CB_Warehouse_Target.Text Then
                LocalizedMsgBox("Warehouses can not be the same")
                Return
            End If

            ' An empty target quantity defaults to 1.
            If T_Qty_Target.Text = "" Then
                T_Qty_Target.Text = "1"
            End If

            ' Refuses to move more than the source holds; for example, 3 requested from 2 is
            ' refused. A blank or non-numeric quantity makes CInt throw, which lands in the catch
            ' with the generic failure message.
            If CInt(T_Qty_Target.Text) > CInt(T_Qty_Source.Text) Then
                LocalizedMsgBox("Error! Target Qty > Source Qty ")
                Return
            End If


            ' Bulk purchase-order items need an explicit weight; for other items a blank weight
            ' becomes 0 just below.
            If T_Weight_Target.Text = "" And Inventory_Type = "Purchase Order" And Item_Type = "Bulk" Then
                LocalizedMsgBox("Target Weight is mandatory")
                Return
            End If

            ' Stops if the barcode box was edited after the search, since the source ID,
            ' quantities and types in memory belong to the searched barcode.
            If Barcode_Used <> T_Barcode.Text Then
                LocalizedMsgBox("Barcode Was Updated. Repeat the Operation!")
                Return
            End If

            If T_Weight_Source.Text = "" Then
                T_Weight_Source.Text = "0"
            End If
            If T_Weight_Target.Text = "" Then
                T_Weight_Target.Text = "0"
            End If


            ' Everything from here until Commit runs in one transaction, so a failure at any step
            ' leaves both warehouses and all logs unchanged.
            con.Open()
            tranSql = con.BeginTransaction()

            ' Quantity-only items, grouped as in the search handlers. Only counts change on the
            ' inventory rows, while the weights go into the audit entries as entered.
            If Inventory_Type = "Purchase Order" And Item_Type = "Piece" Or Inventory_Type = "Production" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then


                ' Looks for an existing row for this barcode in the target warehouse. If one is
                ' found it is topped up; otherwise a copy of the source row is created there.
                sql = "Select ID from Inventory where Barcode=@Barcode 
                    and Warehouse=@Warehouse and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Target.Text)
                adp = New SqlDataAdapter(cmd)
                Dim DT2 As New DataTable
                cmd.Transaction = tranSql
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT2)
                If DT2.Rows.Count > 0 Then

                    Inventory_ID_Target = DT2.Rows(0).ItemArray(0)

                    sql = " Select Qty,Qty_Pending from  Inventory where id=@ID  "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", Inventory_ID_Target)
                    adp = New SqlDataAdapter(cmd)
                    Dim DT3 As New DataTable
                    cmd.Transaction = tranSql
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT3)
                    If DT3.Rows.Count > 0 Then
                        W_Qty_In_Stock = DT3.Rows(0).ItemArray(0)
                        ' For example, a target Qty of 4 and a transfer of 2 give 6 on hand.
                        ' Qty_Pending is raised the same way, and the approval checkbox decides
                        ' which of the two is saved.
                        W_Qty_In_Stock = CInt(W_Qty_In_Stock) + CInt(T_Qty_Target.Text)

                        Target_Qty_Pending_In_Stock = DT3.Rows(0).ItemArray(1)
                        Target_Qty_Pending_In_Stock = CInt(Target_Qty_Pending_In_Stock) + CInt(T_Qty_Target.Text)

                        If CB_Approval_Needed.Checked Then

                            sql = " Update Inventory set Qty_Pending = @Qty_Pending
                                where ID = @ID"
                        Else

                            sql = " Update Inventory set Qty = @Qty 
                                where ID = @ID"
                        End If
                        cmd = New SqlCommand(sql, con)
                        ' Both values are always supplied; the chosen statement uses only one of
                        ' them.
                        cmd.Parameters.AddWithValue("@Qty_Pending", Target_Qty_Pending_In_Stock)
                        cmd.Parameters.AddWithValue("@Qty", W_Qty_In_Stock)
                        cmd.Parameters.AddWithValue("@ID", Inventory_ID_Target)
                        cmd.Transaction = tranSql
                        cmd.ExecuteNonQuery()

                        ' Subtracting the two text values relies on VB converting them to numbers;
                        ' 5 in stock less 2 moved leaves 3. That figure is shown in the box and
                        ' written back to the source row.
                        T_Qty_Source.Text = T_Qty_Source.Text - T_Qty_Target.Text
                        sql = " Update Inventory set Qty = @Qty where ID = @ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Qty", T_Qty_Source.Text)
                        cmd.Parameters.AddWithValue("@ID", If(Inventory_ID_Source, ""))
                        cmd.Transaction = tranSql
                        cmd.ExecuteNonQuery()
                    End If
                Else

                    ' Creates the target row by copying every listed column of the source row in
                    ' one INSERT ... SELECT, with a new Entry_Date and Qty_Inv set to 0. The new
                    ' ID comes back through SCOPE_IDENTITY. The copy still holds the source
                    ' warehouse and quantities until the update below.
                    sql = "insert into inventory ( Brand, Item_Group, T_Total_Cost_before_Margin, T_Total_Cost_Margin_Increase,Origin,Location,Weight_Before_Loss,Gold_External_Calculation,Virtual_Cost_Price, Virtual_Cost_Perecentage,G_Tagged_Weight_Gold,G_Tagged_Weight_Gold2,Appraisal_Remarks, Appraisal_Details,T_Profit_Percentage_WS,T_Total_Selling_WS,Skip_Weight_Calculations,Inv_ST_MID,Dimensions1, Dimensions2, Dimensions3,Default_Discount,Qty_Pending,Weight_Pending,Warehouse,S_ID, Entry_Date, Prefix, Ref_Number, Barcode, CT_ID, Category, Sub_Category, Description, Fixed_Selling_Price, Item_Type, Set_Ref_Number, Image_File_Name, 
                      Image_File_Directory, Delete_Flag, Delete_Date, Modified_By, Inventory_Type, G_Item_Type, G_Stock_Type, G_Weight_Gold, G_Loss, G_Stock_Type2, G_Weight_Gold2, G_Loss2, G_Size, 
                      G_Color, G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price, G_Set_Pieces, G_Margin_Profit, MD_Carat, MD_Stones_Qty, OD_Carat, OD_Stones_Qty, 
                      CS_Carat, CS_Stones_Qty, T_Equivalent_Gold_18K, T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling, 
                      T_Ounce, POD_ID, PO_ID, Qty, Return_Flag, delete_by, Counter, Employee, Last_Modified, Gold_Ounce, Silver_Ounce, highlight, Fixed_Cost_Price, MD_Carat_Price, OD_Carat_Price, 
                      CS_Carat_Price, Line1, Line2, Line3, Line4, Line5, Line6, Prefix1, Prefix2, Prefix3, Qty_Inv, T_Polish, T_Settings, T_Other1, T_Other2, T_Other3, T_Other4, T_Other5, T_Other6, T_Other7, Remarks, MD_Specs, OD_Specs, CS_Specs, Image2, 
                  Labor_Gram_A, Labor_Gram_B, External_Ref_Number, External_URL, Equivalent_Platinum, Platinum_Ounce, T_Equivalent_Platinum, Show_Catalog, T_Overall_Selling, Collection, Shopify_Post, Shopify_Product_ID, Model, 
                  Shopify_Variant_ID,Image_DB,Secondary_Currency_Flag)
                      Select Brand, Item_Group, T_Total_Cost_before_Margin, T_Total_Cost_Margin_Increase,Origin,Location,Weight_Before_Loss,Gold_External_Calculation,Virtual_Cost_Price, Virtual_Cost_Perecentage,G_Tagged_Weight_Gold,G_Tagged_Weight_Gold2,Appraisal_Remarks, Appraisal_Details,T_Profit_Percentage_WS,T_Total_Selling_WS,Skip_Weight_Calculations,Inv_ST_MID,Dimensions1, Dimensions2, Dimensions3,Default_Discount,Qty_Pending,Weight_Pending,Warehouse,S_ID, @Entry_Date, Prefix, Ref_Number, Barcode, CT_ID, Category, Sub_Category, Description, Fixed_Selling_Price, Item_Type, Set_Ref_Number, Image_File_Name, 
                      Image_File_Directory, Delete_Flag, Delete_Date, Modified_By, Inventory_Type, G_Item_Type, G_Stock_Type, G_Weight_Gold, G_Loss, G_Stock_Type2, G_Weight_Gold2, G_Loss2, G_Size, 
                      G_Color, G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price, G_Set_Pieces, G_Margin_Profit, MD_Carat, MD_Stones_Qty, OD_Carat, OD_Stones_Qty, 
                      CS_Carat, CS_Stones_Qty, T_Equivalent_Gold_18K, T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling, 
                      T_Ounce, POD_ID, PO_ID, Qty, Return_Flag, delete_by, Counter, Employee, Last_Modified, Gold_Ounce, Silver_Ounce, highlight, Fixed_Cost_Price, MD_Carat_Price, OD_Carat_Price, 
                      CS_Carat_Price, Line1, Line2, Line3, Line4, Line5, Line6, Prefix1, Prefix2, Prefix3, '0', T_Polish, T_Settings, T_Other1, T_Other2, T_Other3, T_Other4, T_Other5, T_Other6, T_Other7, Remarks, MD_Specs, OD_Specs, CS_Specs, Image2, 
                  Labor_Gram_A, Labor_Gram_B, External_Ref_Number, External_URL, Equivalent_Platinum, Platinum_Ounce, T_Equivalent_Platinum, Show_Catalog, T_Overall_Selling, Collection, Shopify_Post, Shopify_Product_ID, Model, 
                  Shopify_Variant_ID,Image_DB,Secondary_Currency_Flag

                      from Inventory where Id=@ID  ;SELECT SCOPE_IDENTITY() "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                    cmd.Parameters.AddWithValue("@ID", If(Inventory_ID_Source, ""))

                    cmd.Parameters.AddWithValue("@EntryDate", Now())
                    cmd.Transaction = tranSql
                    ' ExecuteScalar returns the SCOPE_IDENTITY value of the batch, converted to
                    ' Integer for LID.
                    Dim LID As Integer = cmd.ExecuteScalar()

                    ' The copy is moved to the target warehouse. With approval needed, the moved
                    ' count sits in Qty_Pending and Qty is 0; otherwise it goes straight to Qty
                    ' and pending is zeroed.
                    If CB_Approval_Needed.Checked Then
                        sql = "Update Inventory
                    Set warehouse=@Warehouse,Qty_Pending = @Qty_Target,Qty='0',Weight_Pending='0'
                        where ID = @ID"
                    Else
                        sql = "Update Inventory
                    Set warehouse=@Warehouse,Qty = @Qty_Target,Qty_Pending='0',Weight_Pending='0'
                        where ID = @ID"

                    End If
                    ' The update addresses the new row by LID only, so the source row is changed
                    ' separately just below.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Target.Text)
                    cmd.Parameters.AddWithValue("@Qty_Target", T_Qty_Target.Text)
                    cmd.Parameters.AddWithValue("@ID", CStr(LID))
                    cmd.Transaction = tranSql
                    cmd.ExecuteNonQuery()

                    T_Qty_Source.Text = T_Qty_Source.Text - T_Qty_Target.Text
                    sql = " Update Inventory set Qty = @Qty where ID = @ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Qty", T_Qty_Source.Text)
                    cmd.Parameters.AddWithValue("@ID", If(Inventory_ID_Source, ""))
                    cmd.Transaction = tranSql
                    cmd.ExecuteNonQuery()

                    Stock_ID = LID
                End If

                ' Source-side audit entry with the negative quantity and weight of the move.
                ' Stock_Qty is the source quantity left afterwards.
                sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer From Warehouse',@Barcode,
            @Description,@Qty,@G_Weight_Gold,@Entry_Date,
            'Inventory Deduct (Transfer)' ,@Weight_Gold,@Stock_Qty)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Source.Text)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                cmd.Parameters.AddWithValue("@Qty", "-" & T_Qty_Target.Text)
                cmd.Parameters.AddWithValue("@G_Weight_Gold", "-" & T_Weight_Target.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Source.Text)
                cmd.Parameters.AddWithValue("@Stock_Qty", T_Qty_Source.Text)
                cmd.Transaction = tranSql
                cmd.ExecuteNonQuery()
                If CB_Approval_Needed.Checked Then
                    ' The pending variant stores the moved quantity as Stock_Qty, while the
                    ' on-hand variant stores the value passed as Stock_Qty below.
                    sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer To Warehouse',
            @Barcode,@Description,@Qty,@G_Weight_Gold,@Entry_Date,
            'Inventory Add (Transfer) Pending' ,@Weight_Gold,@Qty)"
                Else
                    sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer To Warehouse',
            @Barcode,@Description,@Qty,@G_Weight_Gold,@Entry_Date,
            'Inventory Add (Transfer)' ,@Weight_Gold,@Stock_Qty)"
                End If


                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Target.Text)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                cmd.Parameters.AddWithValue("@Qty", T_Qty_Target.Text)
                cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight_Target.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Source.Text)
                ' W_Qty_In_Stock is only assigned on the existing-target path. On the new-row path
                ' it holds whatever an earlier call left, or Nothing, which If turns into an empty
                ' string.
                cmd.Parameters.AddWithValue("@Stock_Qty", If(W_Qty_In_Stock, ""))
                cmd.Transaction = tranSql
                cmd.ExecuteNonQuery()

            ElseIf Inventory_Type = "Purchase Order" And Item_Type = "Bulk" Then

                sql = "Select ID from Inventory where Barcode=@Barcode and Warehouse=@Warehouse and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Target.Text)
                adp = New SqlDataAdapter(cmd)
                Dim DT2 As New DataTable
                cmd.Transaction = tranSql
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT2)
                If DT2.Rows.Count > 0 Then
                    Inventory_ID_Target = DT2.Rows(0).ItemArray(0)
                    sql = " Select Id,Qty,G_Weight_Gold,Qty_Pending,Weight_Pending from  Inventory where ID=@ID "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", Inventory_ID_Target)
                    adp = New SqlDataAdapter(cmd)
                    Dim DT3 As New DataTable
                    cmd.Transaction = tranSql
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT3)
                    If DT3.Rows.Count > 0 Then
                        W_Stock_ID = DT3.Rows(0).ItemArray(0)
                        W_Qty_In_Stock = DT3.Rows(0).ItemArray(1)
                        W_Weight_In_Stock = DT3.Rows(0).ItemArray(2)

                        W_Qty_In_Stock = CInt(W_Qty_In_Stock) + CInt(T_Qty_Target.Text)
                        ' For example, a target holding 4 pieces and 10.5 g that receives 2 pieces
                        ' and 3 g becomes 6 and 13.5; the pending totals are raised the same way.
                        W_Weight_In_Stock = CDbl(W_Weight_In_Stock) + CDbl(T_Weight_Target.Text)

                        Target_Qty_Pending_In_Stock = DT3.Rows(0).Item("Qty_Pending")
                        Target_Qty_Pending_In_Stock = CInt(Target_Qty_Pending_In_Stock) + CInt(T_Qty_Target.Text)

                        Target_Weight_Pending_In_Stock = DT3.Rows(0).Item("Weight_Pending")
                        Target_Weight_Pending_In_Stock = CDbl(Target_Weight_Pending_In_Stock) + CDbl(T_Weight_Target.Text)

                        ' The source row is debited first: 5 pieces and 20 g less 2 and 3 leave 3
                        ' and 17, which are also shown back in the boxes.
                        T_Qty_Source.Text = T_Qty_Source.Text - T_Qty_Target.Text
                        T_Weight_Source.Text = T_Weight_Source.Text - T_Weight_Target.Text
                        sql = " Update Inventory set Qty = @Qty, G_Weight_Gold = @G_Weight_Gold 
                    where ID = @ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Qty", T_Qty_Source.Text)
                        cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight_Source.Text)
                        cmd.Parameters.AddWithValue("@ID", If(Inventory_ID_Source, ""))
                        cmd.Transaction = tranSql
                        cmd.ExecuteNonQuery()

                        ' The target update uses the pending columns when approval is needed and
                        ' the on-hand columns otherwise. All four values are passed, so either
                        ' statement finds its parameters.
                        If CB_Approval_Needed.Checked Then
                            sql = " Update Inventory set Qty_Pending = @Qty_Pending, Weight_Pending = @Weight_Pending 
                    where ID = @ID"
                        Else
                            sql = " Update Inventory set Qty = @Qty, G_Weight_Gold = @G_Weight_Gold 
                    where ID = @ID"
                        End If
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Qty_Pending", Target_Qty_Pending_In_Stock)
                        cmd.Parameters.AddWithValue("@Weight_Pending", Target_Weight_Pending_In_Stock)
                        cmd.Parameters.AddWithValue("@Qty", W_Qty_In_Stock)
                        cmd.Parameters.AddWithValue("@G_Weight_Gold", W_Weight_In_Stock)
                        cmd.Parameters.AddWithValue("@ID", W_Stock_ID)
                        cmd.Transaction = tranSql
                        cmd.ExecuteNonQuery()

                        sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer From Warehouse',@Barcode,@Description,@Qty,@G_Weight_Gold,@Entry_Date,'Inventory Deduct (Transfer)' ,@Weight_Gold,@Stock_Qty )"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Source.Text)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                        cmd.Parameters.AddWithValue("@Qty", "-" & T_Qty_Target.Text)
                        cmd.Parameters.AddWithValue("@G_Weight_Gold", "-" & T_Weight_Target.Text)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Source.Text)
                        cmd.Parameters.AddWithValue("@Stock_Qty", T_Qty_Source.Text)
                        cmd.Transaction = tranSql
                        cmd.ExecuteNonQuery()
                        If CB_Approval_Needed.Checked Then
                            sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer To Warehouse',@Barcode,
                @Description,@Qty,@G_Weight_Gold,@Entry_Date,
                'Inventory Add (Transfer) Pending' ,@Weight_Gold,@Stock_Qty)"
                        Else
                            sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer To Warehouse',@Barcode,
                @Description,@Qty,@G_Weight_Gold,@Entry_Date,
                'Inventory Add (Transfer)' ,@Weight_Gold,@Stock_Qty)"
                        End If

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Target.Text)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                        cmd.Parameters.AddWithValue("@Qty", T_Qty_Target.Text)
                        cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight_Target.Text)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Weight_Gold", W_Weight_In_Stock)
                        cmd.Parameters.AddWithValue("@Stock_Qty", W_Qty_In_Stock)
                        cmd.Transaction = tranSql
                        cmd.ExecuteNonQuery()
                    End If
                Else
                    ' Makes the same column-by-column copy as in the piece branch, except that
                    ' Default_Discount is not in this list and so is not copied from the source
                    ' row.
                    sql = "insert into inventory (Brand, Item_Group, T_Total_Cost_before_Margin, T_Total_Cost_Margin_Increase,Origin,Location,Weight_Before_Loss,Gold_External_Calculation,Virtual_Cost_Price, Virtual_Cost_Perecentage,G_Tagged_Weight_Gold,G_Tagged_Weight_Gold2,Appraisal_Remarks, Appraisal_Details,T_Profit_Percentage_WS,T_Total_Selling_WS,Skip_Weight_Calculations,Inv_ST_MID,Dimensions1, Dimensions2, Dimensions3,Qty_Pending,Weight_Pending,Warehouse,S_ID, Entry_Date, Prefix, Ref_Number, Barcode, CT_ID, Category, Sub_Category, Description, Fixed_Selling_Price, Item_Type, Set_Ref_Number, Image_File_Name, 
                      Image_File_Directory, Delete_Flag, Delete_Date, Modified_By, Inventory_Type, G_Item_Type, G_Stock_Type, G_Weight_Gold, G_Loss, G_Stock_Type2, G_Weight_Gold2, G_Loss2, G_Size, 
                      G_Color, G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price, G_Set_Pieces, G_Margin_Profit, MD_Carat, MD_Stones_Qty, OD_Carat, OD_Stones_Qty, 
                      CS_Carat, CS_Stones_Qty, T_Equivalent_Gold_18K, T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling, 
                      T_Ounce, POD_ID, PO_ID, Qty, Return_Flag, delete_by, Counter, Employee, Last_Modified, Gold_Ounce, Silver_Ounce, highlight, Fixed_Cost_Price, MD_Carat_Price, OD_Carat_Price, 
                      CS_Carat_Price, Line1, Line2, Line3, Line4, Line5, Line6, Prefix1, Prefix2, Prefix3, Qty_Inv, T_Polish, T_Settings, T_Other1, T_Other2, T_Other3, T_Other4, T_Other5, T_Other6, T_Other7, Remarks, MD_Specs, OD_Specs, CS_Specs, Image2, 
                  Labor_Gram_A, Labor_Gram_B, External_Ref_Number, External_URL, Equivalent_Platinum, Platinum_Ounce, T_Equivalent_Platinum, Show_Catalog, T_Overall_Selling, Collection, Shopify_Post, Shopify_Product_ID, Model, 
                  Shopify_Variant_ID,Image_DB,Secondary_Currency_Flag)
                      Select Brand, Item_Group, T_Total_Cost_before_Margin, T_Total_Cost_Margin_Increase,Origin,Location,Weight_Before_Loss,Gold_External_Calculation,Virtual_Cost_Price, Virtual_Cost_Perecentage,G_Tagged_Weight_Gold,G_Tagged_Weight_Gold2,Appraisal_Remarks, Appraisal_Details,T_Profit_Percentage_WS,T_Total_Selling_WS,Skip_Weight_Calculations,Inv_ST_MID,Dimensions1, Dimensions2, Dimensions3,Qty_Pending,Weight_Pending,Warehouse,S_ID, @Entry_Date, Prefix, Ref_Number, Barcode, CT_ID, Category, Sub_Category, Description, Fixed_Selling_Price, Item_Type, Set_Ref_Number, Image_File_Name, 
                      Image_File_Directory, Delete_Flag, Delete_Date, Modified_By, Inventory_Type, G_Item_Type, G_Stock_Type, G_Weight_Gold, G_Loss, G_Stock_Type2, G_Weight_Gold2, G_Loss2, G_Size, 
                      G_Color, G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price, G_Set_Pieces, G_Margin_Profit, MD_Carat, MD_Stones_Qty, OD_Carat, OD_Stones_Qty, 
                      CS_Carat, CS_Stones_Qty, T_Equivalent_Gold_18K, T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling, 
                      T_Ounce, POD_ID, PO_ID, Qty, Return_Flag, delete_by, Counter, Employee, Last_Modified, Gold_Ounce, Silver_Ounce, highlight, Fixed_Cost_Price, MD_Carat_Price, OD_Carat_Price, 
                      CS_Carat_Price, Line1, Line2, Line3, Line4, Line5, Line6, Prefix1, Prefix2, Prefix3, '0', T_Polish, T_Settings, T_Other1, T_Other2, T_Other3, T_Other4, T_Other5, T_Other6, T_Other7, Remarks, MD_Specs, OD_Specs, CS_Specs, Image2, 
                  Labor_Gram_A, Labor_Gram_B, External_Ref_Number, External_URL, Equivalent_Platinum, Platinum_Ounce, T_Equivalent_Platinum, Show_Catalog, T_Overall_Selling, Collection, Shopify_Post, Shopify_Product_ID, Model, 
                  Shopify_Variant_ID,Image_DB,Secondary_Currency_Flag
                    From Inventory where Id=@ID  ;SELECT SCOPE_IDENTITY() "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                    cmd.Parameters.AddWithValue("@ID", If(Inventory_ID_Source, ""))
                    cmd.Transaction = tranSql
                    Dim LID As Integer = cmd.ExecuteScalar()


                    ' With approval needed, the new row holds the moved count and weight only as
                    ' pending, with Qty and G_Weight_Gold at 0. Otherwise they are on hand and the
                    ' pending columns are zeroed.
                    If CB_Approval_Needed.Checked Then

                        sql = "Update Inventory Set Warehouse=@Warehouse,Qty='0',G_Weight_Gold ='0',
                Qty_Pending = @Qty_Target,Weight_Pending =@Weight_Target  
                where ID = @ID"
                    Else

                        sql = "Update Inventory Set Warehouse=@Warehouse,Qty_Pending='0',Weight_Pending='0',
            Qty = @Qty_Target,G_Weight_Gold =@Weight_Target 
            where ID = @ID"
                    End If
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Target.Text)
                    cmd.Parameters.AddWithValue("@Qty_Target", T_Qty_Target.Text)
                    cmd.Parameters.AddWithValue("@Weight_Target", T_Weight_Target.Text)
                    cmd.Parameters.AddWithValue("@ID", CStr(LID))
                    cmd.Transaction = tranSql
                    cmd.ExecuteNonQuery()

                    ' The source row keeps what is left after the move, computed the same way as
                    ' on the existing-target path.
                    T_Qty_Source.Text = T_Qty_Source.Text - T_Qty_Target.Text
                    T_Weight_Source.Text = T_Weight_Source.Text - T_Weight_Target.Text
                    sql = " Update Inventory set Qty = @Qty, G_Weight_Gold = @G_Weight_Gold where ID = @ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Qty", T_Qty_Source.Text)
                    cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight_Source.Text)
                    cmd.Parameters.AddWithValue("@ID", If(Inventory_ID_Source, ""))
                    cmd.Transaction = tranSql
                    cmd.ExecuteNonQuery()

                    Stock_ID = LID

                    sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer From Warehouse',@Barcode,
                @Description,@Qty,@G_Weight_Gold,@Entry_Date,
                'Inventory Deduct (Transfer)' ,@Weight_Gold,@Stock_Qty )"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Source.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                    cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                    cmd.Parameters.AddWithValue("@Qty", "-" & T_Qty_Target.Text)
                    cmd.Parameters.AddWithValue("@G_Weight_Gold", "-" & T_Weight_Target.Text)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                    cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Source.Text)
                    cmd.Parameters.AddWithValue("@Stock_Qty", T_Qty_Source.Text)
                    cmd.Transaction = tranSql
                    cmd.ExecuteNonQuery()

                    If CB_Approval_Needed.Checked Then
                        sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer To Warehouse',@Barcode,
                @Description,@Qty,@G_Weight_Gold,@Entry_Date,'Inventory Add (Transfer) Pending' ,
                @Weight_Gold,@Stock_Qty)"

                    Else
                        sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer To Warehouse',@Barcode,
                @Description,@Qty,@G_Weight_Gold,@Entry_Date,'Inventory Add (Transfer)' ,
                @Weight_Gold,@Stock_Qty)"
                    End If

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Target.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                    cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                    cmd.Parameters.AddWithValue("@Qty", T_Qty_Target.Text)
                    cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight_Target.Text)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                    ' On a newly created target row, the moved weight and quantity are also its
                    ' totals, so they fill Weight_Gold and Stock_Qty.
                    cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Target.Text)
                    cmd.Parameters.AddWithValue("@Stock_Qty", T_Qty_Target.Text)
                    cmd.Transaction = tranSql
                    cmd.ExecuteNonQuery()

                End If
            End If
            ' Approval_Status records on the log row whether this entry went to pending stock.
            Dim Approval_Status As String

            If CB_Approval_Needed.Checked Then
                Approval_Status = "1"
            Else
                Approval_Status = "0"
            End If

            ' Writes one log row per add, filed under TO_ID. Its identity becomes TL_ID, which
            ' selects the single-entry slip printed after the transaction.
            sql = "Insert into Transfer_Branch_Log (Delete_Flag,
Transferred_by,TO_ID,Source, Target, Barcode, Description, Entry_Date, Weight, QTY,Approval_Required
                    ) values ('0', @Transferred_by,@TO_ID, @Source, @Target,
            @Barcode,@Description,@Entry_Date,@Weight
                    ,@QTY,@Approval_Required); SELECT SCOPE_IDENTITY()"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Transferred_by", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@TO_ID", If(TO_ID, ""))
            cmd.Parameters.AddWithValue("@Source", CB_Warehouse_Source.Text)
            cmd.Parameters.AddWithValue("@Target", CB_Warehouse_Target.Text)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Weight", T_Weight_Target.Text)
            cmd.Parameters.AddWithValue("@QTY", T_Qty_Target.Text)
            cmd.Parameters.AddWithValue("@Approval_Required", Approval_Status)
            cmd.Transaction = tranSql
            TL_ID = cmd.ExecuteScalar()

            ' Performs the same refresh as after a cancellation: the order's live entries, newest
            ' first, followed by their quantity total.
            sql = "				SELECT 
    t.Source, 
    t.Target, 
    t.Barcode, 
    t.Description,  
    t.Weight, 
    t.QTY,
    i.External_ref_Number,
    t.ID
FROM 
    Transfer_Branch_Log t
LEFT JOIN 
    Inventory i ON t.Barcode = i.Barcode and t.source=i.warehouse
WHERE 
    t.TO_ID = @TO_ID and t.Delete_Flag='0'
ORDER BY 
    t.id DESC

"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@TO_ID", If(TO_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            cmd.Transaction = tranSql
            cmd.ExecuteNonQuery()
            adp.Fill(DT)

            DG.DataSource = DT
            If DT.Rows.Count > 0 Then
                CB_Warehouse_Source.Enabled = False
                CB_Warehouse_Target.Enabled = False
            Else
                CB_Warehouse_Source.Enabled = True
                CB_Warehouse_Target.Enabled = True
            End If
            sql = " Select sum(Qty) from Transfer_Branch_Log
                Where TO_ID=@TO_ID and Delete_Flag='0' 
                "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@TO_ID", If(TO_ID, ""))
            adp = New SqlDataAdapter(cmd)

            Dim SU As New DataTable
            cmd.Transaction = tranSql
            cmd.ExecuteNonQuery()
            adp.Fill(SU)

            T_TOTAL_COUNT.Text = SU.Rows(0).ItemArray(0).ToString()

            ' The commit comes last, so the log row, stock changes and audit entries are either
            ' all kept or all discarded.
            tranSql.Commit()
        Catch ex As Exception

            If Not tranSql Is Nothing Then
                tranSql.Rollback()
            End If

            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            save = "1"
            LocalizedMsgBox("Transfer between branched operations has failed. Please try again.")

        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try

        ' The slip is printed only when requested and the transaction succeeded; save stays "0"
        ' unless the catch ran.
        If CB_Print.Checked = True And save = "0" Then
            Print_Slip()
        End If

        ' Fields are cleared after both success and failure, ready for the next scan.
        T_Description.Clear()
        T_Barcode.Clear()
        T_External_Ref_Number.Clear()
        T_Barcode.Focus()
        T_Qty_Source.Clear()
        T_Qty_Target.Clear()
        T_Weight_Target.Clear()
        T_Weight_Source.Clear()

    End Sub
    ''' <summary>
    ''' Prints the last added log row, found by TL_ID, through a Crystal Reports file to the orders
    ''' printer. The typed dataset table name must match what the report expects. Any report or
    ''' printer error is swallowed, so a failed print shows no message. Fill opens and closes the
    ''' closed shared connection by itself.
    ''' </summary>
    Sub Print_Slip()
        Dim Command As New SqlDataAdapter
        Command.SelectCommand = New SqlCommand
        Command.SelectCommand.Connection = con
        Command.SelectCommand.CommandText = "select * from 
                        Transfer_Branch_Log where ID =@ID and Delete_Flag='0' "
        Command.SelectCommand.Parameters.AddWithValue("@ID", If(TL_ID, ""))

        Dim DS As New DataSet1
        Command.Fill(DS, "Transfer_Branch_Log")

        Try
            Using report As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
                ' The report file name is appended directly to Frm_Main.Crystal_Report, so that
                ' setting must end with a path separator.
                report.Load(Frm_Main.Crystal_Report & "CR_Transfer_To_Branch.rpt")
                report.SetDataSource(DS)
                report.Refresh()

                Dim PrinterSettings1 As New PrinterSettings
                Dim PageSettings1 As New PageSettings

                PrinterSettings1.PrinterName = Frm_Main.Printer_Orders_1

                report.PrintToPrinter(PrinterSettings1, PageSettings1, False)

                If (Not report Is Nothing) Then
                    report.Dispose()
                    report.Close()
                End If

            End Using

        Catch
        End Try


    End Sub

    ''' <summary>
    ''' Applies language and layout, and builds the connection from the first appSettings entry. It
    ''' fills the source list from the user's permitted warehouses and the target list from every
    ''' active warehouse. It then sets the approval and source-lock defaults from the main form's
    ''' settings.
    ''' </summary>
    Private Sub Frm_Operations_Tansfer_Between_Branches_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Counter = Frm_Main.Counter
        Entry_Date = Now()

        CB_Warehouse_Source.Items.Clear()
        CB_Warehouse_Source.Items.Clear()
        ' Source choices are limited to the warehouses this user may use, with the default
        ' warehouse preselected.
        CB_Warehouse_Source.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse_Source.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString()
        CB_Warehouse_Source.Text = Frm_Main.Default_Warehouse.ToString()

        CB_Warehouse_Target.Items.Clear()

        ' Target choices come from all non-deleted warehouses, read into the hidden grid DG_DROP
        ' and copied from there into the combo.
        sql = " select Warehouse FROM Setup_warehouses Where Delete_Flag='0' Order by Warehouse asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG_DROP.DataSource = DT

        Try

            Dim I = 0
            ' Copies the first cell of each grid row into the target list until the index reaches
            ' Rows.Count - 1. If reading a row throws, the empty catch ends the copy with whatever
            ' was already added.
            Do
                CB_Warehouse_Target.Items.Add(DG_DROP.Item(0, I).Value.ToString)
                I = I + 1
            Loop Until I = DG_DROP.Rows.Count - 1
        Catch

        End Try
        ' The auto-approval setting turns approval on, and when general adjustment is OFF the user
        ' can't turn it back off. Otherwise approval starts unchecked.
        If Frm_Main.Inventory_Transfer_Auto_Approval.Trim = "1" Then
            CB_Approval_Needed.Checked = True
            If Frm_Main.Gen_Adjustment_Flag = "OFF" Then
                CB_Approval_Needed.Enabled = False
            End If
        Else
            CB_Approval_Needed.Checked = False
        End If

        ' The source warehouse is locked unless warehouse updates are allowed or dynamic
        ' warehouses are on.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse_Source.Enabled = False
        Else
            CB_Warehouse_Source.Enabled = True
        End If
        ' Columns are made unsortable, keeping the grid in the query's newest-first order.
        For Each item As DataGridViewColumn In DG.Columns
            item.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        T_Barcode.Focus()

    End Sub

    Private Sub T_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode.KeyPress
        ' A key whose character code equals the numeric value of Keys.Right is marked handled, so
        ' that character isn't typed. Enter runs the barcode search.
        If Asc(e.KeyChar) = Keys.Right Then
            e.Handled = True
        Else
            e.Handled = False
        End If

        If Asc(e.KeyChar) = Keys.Return Then B_Search_Click(Nothing, Nothing)
    End Sub

    Private Sub T_External_Ref_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_External_Ref_Number.KeyPress
        ' Same key handling for the external reference box, with Enter running the
        ' external-reference search.
        If Asc(e.KeyChar) = Keys.Right Then
            e.Handled = True
        Else
            e.Handled = False
        End If

        If Asc(e.KeyChar) = Keys.Return Then B_Search_External_Click(Nothing, Nothing)
    End Sub

    Private Sub B_Search_KeyPress(sender As Object, e As KeyPressEventArgs) Handles B_Search.KeyPress


    End Sub


End Class
