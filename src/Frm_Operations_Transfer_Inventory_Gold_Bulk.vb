' Moves a quantity and a gold weight from one bulk inventory barcode to another, possibly across
' warehouses, inside one SQL transaction. Pressing Enter in either barcode box looks the row up,
' checks that it is a Bulk item and caches its row ID in Inventory_ID_Source or
' Inventory_ID_Target. Editing a barcode clears its cached ID, so Transfer refuses to run until
' both lookups succeed again. The transfer re-reads both rows, deducts from the source, adds to
' the target and writes an audit row for each side, committing only if every step succeeds. All
' queries share the form's single connection, command and adapter fields.
Imports System.ComponentModel
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Operations_Transfer_Inventory_Gold_Bulk
    Dim sql As String
    ''' <summary>
    ''' Created in Load, so no search or transfer can run before the form has loaded; each method
    ''' opens and closes it itself.
    ''' </summary>
    Dim con As SqlConnection
    ''' <summary>
    ''' Reassigned for every query; a method must set its parameters and transaction on the instance
    ''' it has just created.
    ''' </summary>
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Public Currency As String

    Public Equivalent_LBP As String
    Public Receiver As String
    Public Email As String
    Public Cost_Price As String
    ''' <summary>
    ''' Inventory row ID from the last successful source search or transfer re-read; an empty string
    ''' blocks the transfer.
    ''' </summary>
    Public Inventory_ID_Source As String
    ''' <summary>
    ''' Same rule as Inventory_ID_Source, for the receiving row.
    ''' </summary>
    Public Inventory_ID_Target As String
    Dim transaction As SqlTransaction = Nothing
    ''' <summary>
    ''' String flag, reset to "0" when a transfer starts and set to "1" in its Catch; it decides
    ''' whether the form is cleared afterwards.
    ''' </summary>
    Dim Transaction_Failed As String = "0"
    Dim currencies As New List(Of CurrencyInfo)
    Dim Target_Qty_Pending_In_Stock As String
    Dim Target_Weight_Pending_In_Stock As String
    Dim OD_ID As String

    Dim R_ID As String
    ''' <summary>
    ''' Filled from the source row's G_Item_Type column by the source search and the transfer, and
    ''' emptied after a successful transfer.
    ''' </summary>
    Dim Item_Type As String
    Dim Check_Trigger As String
    Dim Check_Stop_Discount As String
    Dim Carat As String
    Dim Inventory_Type As String
    Dim Qty As String
    Dim Qty_Stock As String

    Dim Total_Price As String
    Dim Item_Discount As String

    Dim Final_Price As String

    ''' <summary>
    ''' Any edit of the source barcode drops the cached ID, so a row found under an earlier barcode
    ''' cannot be used.
    ''' </summary>
    Private Sub T_Barcode_From_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode_From.TextChanged
        Inventory_ID_Source = ""

    End Sub
    Private Sub B_Transfer_Click(sender As Object, e As EventArgs) Handles B_Transfer.Click
        ' Both IDs must come from searches made after the barcodes were last edited. The searches
        ' also clear the IDs when a barcode is missing or not Bulk.
        If Inventory_ID_Target = "" Or Inventory_ID_Source = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Select your barcode again")
            Exit Sub
        End If

        Dim Weight_Transfer_Value As Double
        ' TryParse rejects non-numeric text, and the <= 0 test rejects zero and negatives. For
        ' example, both "abc" and "0" show the message.
        If T_Weight_Transfer.Text = "" OrElse Not Double.TryParse(T_Weight_Transfer.Text, Weight_Transfer_Value) OrElse Weight_Transfer_Value <= 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Weight is mandatory")
            Exit Sub
        End If

        If CDbl(T_Weight_Transfer.Text) > CDbl(T_Weight_From.Text) Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Weight is not available in the requested Barcode")
            Exit Sub
        End If


        ' Quantity is optional. An empty box becomes 0 so the CInt arithmetic below works, letting
        ' a weight-only transfer move no pieces.
        If T_Qty_Transfer.Text = "" Then
            T_Qty_Transfer.Text = "0"
        End If


        Try
            transaction = Nothing
            ' Closing first gives BeginTransaction a freshly opened connection even if an earlier
            ' call left it open.
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            transaction = con.BeginTransaction()
            Transaction_Failed = "0"

            sql = "Select ID,Qty,G_Weight_Gold,Description,G_Item_Type,Inventory_Type 
            from Inventory where delete_Flag='0' and Barcode=@Barcode 
            and warehouse=@Warehouse "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode_From.Text)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_From.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_Inv_From As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Inv_From)
            ' Re-read inside the transaction, so the arithmetic uses stored values rather than
            ' screen text. If the barcode no longer matches a row, Rows(0) throws and the Catch
            ' rolls back.
            Inventory_ID_Source = dt_Inv_From.Rows(0).ItemArray(0).ToString
            T_Qty_From.Text = dt_Inv_From.Rows(0).ItemArray(1).ToString
            T_Weight_From.Text = dt_Inv_From.Rows(0).ItemArray(2).ToString
            T_Description_From.Text = dt_Inv_From.Rows(0).ItemArray(3).ToString
            Item_Type = dt_Inv_From.Rows(0).ItemArray(4).ToString

            sql = "Select ID,Qty,G_Weight_Gold,Description,G_Item_Type,Inventory_Type 
            from Inventory where delete_Flag='0' and Barcode=@Barcode 
            and warehouse=@Warehouse "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode_To.Text)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_To.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_Inv_To As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Inv_To)
            ' The target row is re-read here without a Bulk check, so the Bulk rule for it comes
            ' from Search_Target_Barcode alone.
            Inventory_ID_Target = dt_Inv_To.Rows(0).ItemArray(0).ToString
            T_Qty_To.Text = dt_Inv_To.Rows(0).ItemArray(1).ToString
            T_Weight_To.Text = dt_Inv_To.Rows(0).ItemArray(2).ToString
            T_Description_To.Text = dt_Inv_To.Rows(0).ItemArray(3).ToString

            'deduct inventory qty and weight
            Dim Qty_Check As String = CStr(CInt(T_Qty_From.Text) - CInt(T_Qty_Transfer.Text))
            ' New source balance. For example, Qty 10 and weight 50.5, minus 3 pieces and 12.25,
            ' gives 7 and 38.25. Non-integer quantity text makes CInt throw, which ends in
            ' "Operation Failed."
            Dim Weight_Check As String = CStr(CDbl(T_Weight_From.Text) - CDbl(T_Weight_Transfer.Text))
            ' Throwing here jumps to the Catch before any write, so moving stock onto the same row
            ' or below zero leaves the data untouched.
            If Inventory_ID_Source = Inventory_ID_Target Or CInt(Qty_Check) < 0 Or CDbl(Weight_Check) < 0 Then
                Throw New InvalidOperationException("Transfer is not available in the requested Barcode")
            End If
            ' Stores absolute values computed in code, not an increment applied in SQL.
            sql = " Update Inventory set Qty = @Qty ,G_Weight_Gold = @G_Weight_Gold
                                where ID = @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Qty", Qty_Check)
            cmd.Parameters.AddWithValue("@G_Weight_Gold", Weight_Check)
            cmd.Parameters.AddWithValue("@ID", Inventory_ID_Source)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            Dim Remarks_Sending As String = "Transfer To Barcode " & T_Barcode_To.Text & " " & T_Transfer_Remarks.Text

            'inventory audit log transfer From (deducted)
            sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,@Remarks,@Barcode,
            @Description,@Qty,@G_Weight_Gold,@Entry_Date,
            'Inventory Deduct (Transfer)' ,@Weight_Gold,@Stock_Qty)"
            ' Source-side audit row. Qty and G_Weight_Gold hold the movement made negative by a
            ' "-" prefix, while Weight_Gold and Stock_Qty hold the balance left. The 12.25 example
            ' logs "-12.25" with balance 38.25.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_From.Text)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Remarks", Remarks_Sending)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode_From.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description_From.Text)
            cmd.Parameters.AddWithValue("@Qty", "-" & T_Qty_Transfer.Text)
            cmd.Parameters.AddWithValue("@G_Weight_Gold", "-" & T_Weight_Transfer.Text)
            ' The date is sent as text formatted by the current culture, not as a DateTime.
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Weight_Gold", Weight_Check)
            cmd.Parameters.AddWithValue("@Stock_Qty", Qty_Check)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            'update inventory qty and weight Target (Add)
            Qty_Check = CStr(CInt(T_Qty_To.Text) + CInt(T_Qty_Transfer.Text))
            ' New target balance. For example, Qty 4 and weight 20, plus 3 and 12.25, gives 7 and
            ' 32.25. No negative check is needed because only positive amounts are added.
            Weight_Check = CStr(CDbl(T_Weight_To.Text) + CDbl(T_Weight_Transfer.Text))

            sql = " Update Inventory set Qty = @Qty ,G_Weight_Gold = @G_Weight_Gold
                                where ID = @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Qty", Qty_Check)
            cmd.Parameters.AddWithValue("@G_Weight_Gold", Weight_Check)
            cmd.Parameters.AddWithValue("@ID", Inventory_ID_Target)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            Remarks_Sending = "Transfer From Barcode " & T_Barcode_From.Text & " " & T_Transfer_Remarks.Text
            'inventory audit log transfer To (Add)
            sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,@Remarks,@Barcode,
            @Description,@Qty,@G_Weight_Gold,@Entry_Date,
            'Inventory Add (Transfer)' ,@Weight_Gold,@Stock_Qty)"
            ' Target-side audit row, logging the same movement as positive values together with
            ' the target's new balance.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_To.Text)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Remarks", Remarks_Sending)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode_To.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description_To.Text)
            cmd.Parameters.AddWithValue("@Qty", T_Qty_Transfer.Text)
            cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight_Transfer.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Weight_Gold", Weight_Check)
            cmd.Parameters.AddWithValue("@Stock_Qty", Qty_Check)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' Reached only after all four writes succeed; any exception before this point leaves
            ' none of them committed.
            transaction.Commit()

        Catch ex As Exception

            ' The transaction is still Nothing if con.Open or BeginTransaction failed, so there is
            ' nothing to roll back.
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then con.Close()

            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            ' Runs on both success and failure, so the connection is never left open by a
            ' transfer.
            If con.State = ConnectionState.Open Then con.Close()
        End Try

        ' After success, every field and cached ID is cleared, so the next transfer needs fresh
        ' searches. After a failure, the inputs stay on screen for a retry.
        If Transaction_Failed = "0" Then

            Cls_Other_Functions.LocalizedMsgBox("Transfer Done")
            T_Transfer_Remarks.Clear()
            T_Qty_Transfer.Clear()
            T_Weight_Transfer.Clear()
            T_Description_From.Clear()
            T_Barcode_From.Clear()
            T_Qty_From.Clear()
            T_Weight_From.Clear()
            T_Description_To.Clear()
            T_Barcode_To.Clear()
            T_Qty_To.Clear()
            T_Weight_To.Clear()
            Inventory_ID_Source = ""
            Inventory_ID_Target = ""
            Item_Type = ""

            T_Barcode_From.Focus()

        End If

    End Sub
    ''' <summary>
    ''' Mirrors the source handler: any edit of the target barcode drops its cached ID.
    ''' </summary>
    Private Sub T_Barcode_To_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode_To.TextChanged
        Inventory_ID_Target = ""

    End Sub

    Private Sub CB_Warehouse_To_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse_To.SelectedIndexChanged
        ' The same barcode can match a different row in another warehouse, so the target is looked
        ' up again. Changing the source warehouse repeats no search, and the transfer's re-read
        ' then uses the new source warehouse text.
        If T_Barcode_To.Text <> "" Then Search_Target_Barcode()
    End Sub

    Private Sub CB_Warehouse_From_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse_From.SelectedIndexChanged

    End Sub

    Private Sub Frm_Operations_Transfer_Inventory_Gold_Bulk_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)

        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first appSettings entry.
        con.ConnectionString = (ConfigurationManager.AppSettings.Get(0))

        CB_Warehouse_From.Text = Frm_Main.Default_Warehouse.ToString
        CB_Warehouse_To.Text = Frm_Main.Default_Warehouse.ToString

        ' The warehouse pickers and their labels are shown only when Inventory_Warehouses is "1".
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse_From.Visible = True
            CB_Warehouse_To.Visible = True
            L_Warehouse.Visible = True
            L_Warehouse_To.Visible = True
        Else
            CB_Warehouse_From.Visible = False
            CB_Warehouse_To.Visible = False
            L_Warehouse.Visible = False
            L_Warehouse_To.Visible = False
        End If

        ' The pickers are locked only when Gen_Update_Warehouse is "OFF" and Dynamic_Warehouse is
        ' not 1; either condition failing leaves them editable.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse_From.Enabled = False
            CB_Warehouse_To.Enabled = False
        Else
            CB_Warehouse_From.Enabled = True
            CB_Warehouse_To.Enabled = True
        End If


        CB_Warehouse_From.Items.Clear()
        CB_Warehouse_From.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse_From.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' Set again after binding so the default warehouse stays selected; the source list holds
        ' only the user's warehouses.
        CB_Warehouse_From.Text = Frm_Main.Default_Warehouse.ToString

        CB_Warehouse_To.Items.Clear()

        ' The target list holds every non-deleted warehouse, not just the user's, so stock can be
        ' sent to any of them.
        sql = " select Warehouse FROM Setup_warehouses Where Delete_Flag='0' Order by Warehouse asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' The grid only stages the rows that the loop below copies into the target combo.
        DG_DROP.DataSource = dt

        Try
            Dim Count As Integer = 0
            Do
                ' Copies the first cell of each grid row, stopping before the last row. The empty
                ' Catch swallows any error, so the form still opens.
                CB_Warehouse_To.Items.Add(DG_DROP.Item(0, Count).Value.ToString)
                Count = Count + 1
            Loop Until Count = DG_DROP.Rows.Count - 1
        Catch ex As Exception

        End Try

    End Sub

    Private Sub T_Barcode_From_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode_From.KeyPress
        ' Character code 39 is the apostrophe; marking it handled keeps it out of the barcode box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

        ' Enter runs the lookup; other keys only type.
        If Asc(e.KeyChar) = Keys.Enter Then
            Search_Source_Barcode()
        End If
    End Sub
    ''' <summary>
    ''' Runs outside any transaction and only fills the screen and cached fields, which the transfer
    ''' later checks and re-reads.
    ''' </summary>
    Sub Search_Source_Barcode()
        'load the info via the barcode
        sql = "Select ID,Qty,G_Weight_Gold,Description,G_Item_Type,Inventory_Type 
            from Inventory where delete_Flag='0' and Barcode=@Barcode 
            and warehouse=@Warehouse "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode_From.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_From.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        If con.State = ConnectionState.Open Then con.Close()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        ' Clearing the barcode also fires its TextChanged handler, which empties
        ' Inventory_ID_Source.
        If dt.Rows.Count = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Barcode Doesn't Exist")
            T_Description_From.Clear()
            T_Barcode_From.Clear()
            T_Barcode_From.Focus()
            T_Qty_From.Clear()
            T_Weight_From.Clear()
            Exit Sub
        End If
        ' Exact, case-sensitive match, so only items typed "Bulk" can be transferred.
        If dt.Rows(0)("G_Item_Type").ToString <> "Bulk" Then
            Cls_Other_Functions.LocalizedMsgBox("Operation is available for Bulk Items Only")
            T_Description_From.Clear()
            T_Barcode_From.Clear()
            T_Barcode_From.Focus()
            T_Qty_From.Clear()
            T_Weight_From.Clear()
            Inventory_ID_Source = ""
            Exit Sub
        End If
        Inventory_ID_Source = dt.Rows(0).ItemArray(0).ToString
        T_Qty_From.Text = dt.Rows(0).ItemArray(1).ToString
        T_Weight_From.Text = dt.Rows(0).ItemArray(2).ToString
        T_Description_From.Text = dt.Rows(0).ItemArray(3).ToString
        Item_Type = dt.Rows(0).ItemArray(4).ToString
    End Sub
    ''' <summary>
    ''' Mirrors Search_Source_Barcode with the target controls, but leaves Item_Type untouched.
    ''' </summary>
    Sub Search_Target_Barcode()
        'load the info via the barcode
        sql = "Select ID,Qty,G_Weight_Gold,Description,G_Item_Type,Inventory_Type 
            from Inventory where delete_Flag='0' and Barcode=@Barcode 
            and warehouse=@Warehouse "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode_To.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_To.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        If con.State = ConnectionState.Open Then con.Close()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        If dt.Rows.Count = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Barcode Doesn't Exist")
            T_Description_To.Clear()
            T_Barcode_To.Clear()
            T_Barcode_To.Focus()
            T_Qty_To.Clear()
            T_Weight_To.Clear()
            Exit Sub
        End If
        If dt.Rows(0)("G_Item_Type").ToString <> "Bulk" Then
            Cls_Other_Functions.LocalizedMsgBox("Operation is available for Bulk Items Only")
            T_Description_To.Clear()
            T_Barcode_To.Clear()
            T_Barcode_To.Focus()
            T_Qty_To.Clear()
            T_Weight_To.Clear()
            Inventory_ID_Target = ""
            Exit Sub
        End If
        Inventory_ID_Target = dt.Rows(0).ItemArray(0).ToString
        T_Qty_To.Text = dt.Rows(0).ItemArray(1).ToString
        T_Weight_To.Text = dt.Rows(0).ItemArray(2).ToString
        T_Description_To.Text = dt.Rows(0).ItemArray(3).ToString

    End Sub

    ''' <summary>
    ''' Same apostrophe block and Enter-to-search rule as the source barcode box.
    ''' </summary>
    Private Sub T_Barcode_To_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode_To.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

        If Asc(e.KeyChar) = Keys.Enter Then
            Search_Target_Barcode()
        End If
    End Sub

End Class
