' Adds and soft-deletes service entries for an item and keeps the chosen supplier's running
' balance in step with them. Both handlers run on the form's shared connection, command and
' adapter fields, inside one SqlTransaction. When the cost is flagged to be charged to the
' supplier, each handler reads the account balance, moves it by the service cost times any
' quantity greater than one, and writes a matching statement row. It moves the client account when
' the supplier is linked to a client, and the supplier account otherwise. The service row is
' written or flagged last, and only after a commit do the shared Transaction_Failed flag,
' Load_Details and Clear_Fields refresh the grid.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_PO_Diamond_Item_Stone_Details
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Validates the inputs and fills in defaults. In one transaction it optionally charges the
    ''' service cost to the supplier's or linked client's account with a statement line, then
    ''' inserts the Inventory_Service_Details row. A failure anywhere rolls back every write in the
    ''' transaction.
    ''' </summary>
    Private Sub B_Add_Service_Click(sender As Object, e As EventArgs) Handles B_Add_Service.Click


        ' S_ID is form state set elsewhere when a supplier is picked. An empty value stops the add
        ' before any connection work.
        If S_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory")
            Exit Sub
        End If
        If T_Service_Cost.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Service Cost is mandatory")
            Exit Sub
        End If
        If T_Total_Selling.Text = "" Then
            T_Total_Selling.Text = T_Total_Cost.Text
        End If
        ' Blank stone count and price per stone become "0", so the detail insert never stores
        ' empty text for them.
        If T_Settings_Stones_Count.Text = "" Then
            T_Settings_Stones_Count.Text = "0"
        End If
        If T_Setting_Price_Per_Stone.Text = "" Then
            T_Setting_Price_Per_Stone.Text = "0"
        End If
        ' With no selling price entered, the service is recorded as sold at cost.
        If T_Service_Selling.Text = "" Then
            T_Service_Selling.Text = T_Service_Cost.Text
        End If

        ' The transaction is cleared first so that the Catch rolls back only a transaction begun
        ' in this call.
        transaction = Nothing
        Try
            ' con is a shared form field and may still be open from earlier work. It is closed and
            ' reopened so the transaction starts on a freshly opened connection.
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            transaction = con.BeginTransaction()
            ' Reset to "0" here; the Catch sets "1". The check after End Try reads it to decide
            ' whether to refresh the form.
            Transaction_Failed = "0"

            'UPDATE SUPPLIER ACCOUNT IF ADD TO SUPPLIER FLAG IS CHECKED

            If S_ID <> "" And CB_O_Add_Cost.Checked = True Then   'If Single Supplier is chosen
                ' The client account is used only when Supplier_C_ID_Others holds a real client ID
                ' ("" and "0" both mean none) and supplier/client linking is switched on in
                ' Frm_Main. Every other case falls to the supplier account below.
                If Supplier_C_ID_Others <> "" And Supplier_C_ID_Others <> "0" And Frm_Main.Link_Supplier_Client = "1" Then    'IF SUPPLIER IS A CLIENT

                    sql = "Select Account_Balance,Account_Balance_Gold from Clients where ID=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Supplier_C_ID_Others
                    adp = New SqlDataAdapter(cmd)
                    Dim DT_CLIENT As New DataTable
                    ' SqlClient refuses to run a command on a connection with an open local
                    ' transaction unless the command is enlisted in it. Each command therefore
                    ' gets cmd.Transaction before it executes.
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT_CLIENT)
                    ' If no client row matches the ID, Rows(0) throws and the Catch rolls back the
                    ' whole add. The balances are kept as text and converted when arithmetic needs
                    ' them.
                    Dim Current_Balance As String = DT_CLIENT.Rows(0).ItemArray(0)
                    Dim Current_Balance_Gold As String = DT_CLIENT.Rows(0).ItemArray(1)

                    Dim Added_Balance As String
                    Dim Added_Balance_Gold As String
                    ' Only the dollar balance moves. Grams credited are "0", and the gold balance
                    ' is written back exactly as it was read.
                    Dim Added_Balance_Grams As String = 0
                    ' Starts as the entered service cost, then is scaled by the quantity on
                    ' whichever form opened this one, as named by Receiver.
                    Dim Added_Balance_Dollar = T_Service_Cost.Text

                    'IN CASE OF DIAMOND ITEM , GET QUANTITY TO ADD
                    If Receiver = "Diamond PO" Then
                        ' The quantity is applied only when it is neither "1", empty nor "0". For
                        ' example, a cost of 150 with T_Qty "3" gives 450; an empty quantity
                        ' leaves 150.
                        If Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "1" And Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "" And Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "0" Then
                            Added_Balance_Dollar = Math.Round(Added_Balance_Dollar * Frm_Operations_PO_Diamond_Item.T_Qty.Text, 2)
                        End If
                    ElseIf Receiver = "Maintenance" Then
                        If Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "1" And Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "" And Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "0" Then
                            Added_Balance_Dollar = Math.Round(Added_Balance_Dollar * Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text, 2)
                        End If
                    End If

                    ' A zero or negative amount skips both the balance update and the statement
                    ' row. The service detail is still inserted below.
                    If Added_Balance_Dollar > 0 Then


                        ' On the client account the charge lowers the balance: 1000 with a charge
                        ' of 450 becomes 550. The supplier branch below raises its balance by the
                        ' same amount instead.
                        Added_Balance = Current_Balance - Added_Balance_Dollar

                        ' The gold balance passes through unchanged to both the update and the
                        ' statement's before/after gram columns.
                        Added_Balance_Gold = Current_Balance_Gold

                        sql = " Update Clients set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@ID"

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Added_Balance
                        cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = Added_Balance_Gold
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Supplier_C_ID_Others
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        ' Each statement row stores the amount with the balance before and after,
                        ' so the history can be followed line by line. Debit is the literal '0'
                        ' because an add is always recorded as a credit.
                        sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,
balance_before,Balance_After,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,C_ID,R_ID,Priority,Remarks) values (@Entry_date,'0',@Credit,@Balance_Before,
                 @Balance_After,'0',@Credit_Grams,
                 @Balance_Before_Grams,@Balance_After_Grams
                 ,@Reference,@C_ID,@R_ID,'2',@Remarks)"

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(Now())
                        cmd.Parameters.Add("@Credit", SqlDbType.NVarChar).Value = Added_Balance_Dollar
                        cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Current_Balance
                        cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = Added_Balance
                        cmd.Parameters.Add("@Credit_Grams", SqlDbType.NVarChar).Value = Added_Balance_Grams
                        cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Current_Balance_Gold
                        cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Added_Balance_Gold
                        ' The reference text pairs with the "Delete Service " entry written by the
                        ' delete handler, so both sides of a service appear in the statement.
                        cmd.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = "Add Service " & CB_SERVICE_TYPE.Text
                        ' CInt makes the ID canonical integer text. A non-numeric ID throws here
                        ' and the Catch rolls back.
                        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = CStr(CInt(Supplier_C_ID_Others))
                        cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = T_Barcode.Text
                        cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_SERVICE_NOTES.Text
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If

                Else
                    'Update Supplier Account - IF Single Supplier is chosen
                    sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@ID"
                    ' Supplier-account path, reached when there is no usable linked client or
                    ' client linking is off. It looks up the account by S_ID.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                    adp = New SqlDataAdapter(cmd)
                    Dim DT_SUPPLIER As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT_SUPPLIER)
                    ' A missing supplier row makes Rows(0) throw, which rolls back the add.
                    Dim Current_Balance As String = DT_SUPPLIER.Rows(0).ItemArray(0)
                    Dim Current_Balance_Gold As String = DT_SUPPLIER.Rows(0).ItemArray(1)

                    Dim Added_Balance As String
                    Dim Added_Balance_Gold As String
                    Dim Added_Balance_Grams As String = 0
                    Dim Added_Balance_Dollar = T_Service_Cost.Text

                    'IN CASE OF DIAMOND ITEM , GET QUANTITY TO ADD
                    If Receiver = "Diamond PO" Then
                        If Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "1" And Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "" And Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "0" Then
                            Added_Balance_Dollar = Math.Round(Added_Balance_Dollar * Frm_Operations_PO_Diamond_Item.T_Qty.Text, 2)
                        End If
                    ElseIf Receiver = "Maintenance" Then
                        If Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "1" And Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "" And Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "0" Then
                            Added_Balance_Dollar = Math.Round(Added_Balance_Dollar * Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text, 2)
                        End If
                    End If

                    If Added_Balance_Dollar > 0 Then

                        ' CDbl forces numeric addition, so the supplier balance rises by the
                        ' charge: 1000 plus 450 gives "1450". With plain + on two strings, VB
                        ' could concatenate them instead.
                        Added_Balance = CDbl(Current_Balance) + CDbl(Added_Balance_Dollar)
                        Added_Balance_Gold = Current_Balance_Gold

                        sql = " Update Suppliers set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Added_Balance
                        cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = Added_Balance_Gold
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()


                        ' Same layout as the client statement but with dollar-suffixed columns and
                        ' S_ID. The amount again goes to Credit_Dollar.
                        sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,S_ID,R_ID,Priority,Remarks) values (@Entry_date,'0',@Credit_Dollar,@Balance_Before_Dollar,
                 @Balance_After_Dollar,'0',@Credit_Grams,
                 @Balance_Before_Grams,@Balance_After_Grams
                 ,@Reference,@S_ID,@R_ID,'2',@Remarks)"

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(Now())
                        cmd.Parameters.Add("@Credit_Dollar", SqlDbType.NVarChar).Value = Added_Balance_Dollar
                        cmd.Parameters.Add("@Balance_Before_Dollar", SqlDbType.NVarChar).Value = Current_Balance
                        cmd.Parameters.Add("@Balance_After_Dollar", SqlDbType.NVarChar).Value = Added_Balance
                        cmd.Parameters.Add("@Credit_Grams", SqlDbType.NVarChar).Value = Added_Balance_Grams
                        cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Current_Balance_Gold
                        cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Added_Balance_Gold
                        cmd.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = "Add Service " & CB_SERVICE_TYPE.Text
                        ' As with the client ID, a non-numeric S_ID throws here inside the
                        ' transaction.
                        cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = CStr(CInt(S_ID))
                        cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = T_Barcode.Text
                        cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_SERVICE_NOTES.Text
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                End If

            End If

            'INSERT DETAILS
            sql = " Insert into  Inventory_Service_Details (Inv_ST_MID, Entry_Date, Modified_By,
 Barcode, Description,
 Service_Type,S_ID,Stones,Price_Per_Stone,Total_Cost,Total_Selling,Notes, Delete_Flag,Add_Cost_Supplier )
                    Values (@Inv_ST_MID, @Entry_Date, @Modified_By,
 @Barcode, @Description,
 @Service_Type,@S_ID,@Stones,@Price_Per_Stone,@Total_Cost,@Total_Selling,@Notes, @Delete_Flag,@Add_Cost_Supplier )
    
                "

            ' The detail row is written whether or not the supplier was charged. Add_Cost_Supplier
            ' records the choice, and the delete handler relies on it to reverse the balance.
            cmd = New SqlCommand(sql, con)


            cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = Inv_ST_MID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text
            cmd.Parameters.Add("@Service_Type", SqlDbType.NVarChar).Value = CB_SERVICE_TYPE.Text
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
            cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = T_Settings_Stones_Count.Text
            cmd.Parameters.Add("@Price_Per_Stone", SqlDbType.NVarChar).Value = T_Setting_Price_Per_Stone.Text
            ' The unscaled service cost is stored. The quantity multiplier is applied only to the
            ' balance movement, and delete reapplies it from the current quantity field.
            cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = T_Service_Cost.Text
            cmd.Parameters.Add("@Total_Selling", SqlDbType.NVarChar).Value = T_Service_Selling.Text
            cmd.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = T_SERVICE_NOTES.Text
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            ' Stored as "1" or "0". The delete handler compares the trimmed value to "1".
            If CB_O_Add_Cost.Checked Then
                cmd.Parameters.Add("@Add_Cost_Supplier", SqlDbType.NVarChar).Value = "1"
            Else
                cmd.Parameters.Add("@Add_Cost_Supplier", SqlDbType.NVarChar).Value = "0"
            End If
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()


            ' Nothing is visible to other readers until here. The balance update, statement line
            ' and detail row commit together.
            transaction.Commit()
        Catch ex As Exception
            ' The check on Nothing covers failures in con.Open or BeginTransaction, before any
            ' transaction exists.
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then con.Close()
            ' Marks the attempt as failed so the grid is not reloaded and the entered fields stay
            ' for a retry.
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally

            ' Runs on success and failure alike, so the shared connection is never left open.
            If con.State = ConnectionState.Open Then con.Close()
        End Try
        ' Only a committed add reloads the services grid and clears the input fields.
        If Transaction_Failed = "0" Then
            Load_Details()
            Clear_Fields()
        End If

    End Sub

    ''' <summary>
    ''' Recomputes the total service cost as stones times price per stone, rounded to 2 decimals.
    ''' For example, 12 stones at 3.5 gives 42. In this file only edits to the stone count trigger
    ''' it.
    ''' </summary>
    Private Sub T_Settings_Stones_Count_TextChanged(sender As Object, e As EventArgs) Handles T_Settings_Stones_Count.TextChanged
        Try
            ' Comparing the text to 0 converts it to a number. Empty or non-numeric text throws,
            ' and the empty Catch then leaves the cost field as it was. A zero in either field
            ' also leaves the cost untouched.
            If T_Settings_Stones_Count.Text <> 0 And T_Setting_Price_Per_Stone.Text <> 0 Then
                T_Service_Cost.Text = Math.Round(T_Settings_Stones_Count.Text * T_Setting_Price_Per_Stone.Text, 2)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Any cell-content click on the services grid asks to delete the selected entry. On
    ''' confirmation it reverses the supplier or client charge if one was made and soft-deletes the
    ''' detail row, all in one transaction.
    ''' </summary>
    Private Sub DG_Services_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Services.CellContentClick
        Dim Message As Object = "Are you sure you want to Delete the Selected Entry ?"
        ' Yes/No buttons with No as the default, so pressing Enter does not delete.
        Dim Style As Object = vbYesNo + vbCritical + vbDefaultButton2
        Dim Title As Object = "Confirm Delete !"
        Dim Response As Object
        Response = Cls_Other_Functions.LocalizedMsgBox(Message, Style, Title)

        ' Any answer other than Yes leaves the data and the form untouched.
        If Response = vbYes Then    ' User chose Yes.
            ' Overwrites the form-level S_ID with the selected row's supplier. A row must be
            ' selected, since SelectedRows(0) is read here before the Try.
            S_ID = DG_Services("S_ID", DG_Services.SelectedRows(0).Index).Value.ToString()  'supplier ID
            ' The stored Total_Cost is the unscaled service cost, the amount that was charged
            ' before the quantity multiplier.
            Dim Marked_Value = DG_Services("Total_Cost", DG_Services.SelectedRows(0).Index).Value.ToString()   'Added Cost
            transaction = Nothing
            Try

                If con.State = ConnectionState.Open Then con.Close()
                con.Open()
                transaction = con.BeginTransaction()
                Transaction_Failed = "0"

                'UPDATE SUPPLIER ACCOUNT IF ADD TO SUPPLIER FLAG IS CHECKED
                If S_ID <> "" And DG_Services("Add_Cost_Supplier", DG_Services.SelectedRows(0).Index).Value.ToString().Trim = "1" Then   'If Single Supplier is chosen

                    ' The client ID is looked up fresh from Suppliers.C_ID here, rather than taken
                    ' from the form state the add used. With linking off, the supplier account is
                    ' used.
                    If Frm_Main.Link_Supplier_Client = "1" Then 'IF IT IS SUPPLIER IS ALSO A CLIENT, BALANCE WILL BE UPDATED , ELSE , IT WILL BE SKIPPED

                        'GET SUPPLIER's CLIENT ID
                        Try
                            ' This nested Try catches its own failure, such as a missing supplier
                            ' row, and falls back to "0", which routes to the supplier account.
                            sql = "Select C_ID from Suppliers where ID=@ID"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                            adp = New SqlDataAdapter(cmd)
                            Dim DT_SUPPLIER As New DataTable
                            cmd.Transaction = transaction
                            adp.SelectCommand.ExecuteNonQuery()
                            adp.Fill(DT_SUPPLIER)
                            Supplier_C_ID_Stones = DT_SUPPLIER.Rows(0)("C_ID").ToString.Trim
                        Catch ex As Exception
                            ' The exception stays inside the nested Catch, so the outer
                            ' transaction goes on to the supplier-account path.
                            Supplier_C_ID_Stones = "0"
                        End Try
                    Else
                        Supplier_C_ID_Stones = "0"
                    End If
                    ' Only the exact text "0" selects the supplier account. Any other C_ID value,
                    ' including an empty one, takes the client path.
                    If Supplier_C_ID_Stones <> "0" Then

                        sql = "Select Account_Balance,Account_Balance_Gold from Clients where ID=@ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Supplier_C_ID_Stones
                        adp = New SqlDataAdapter(cmd)
                        Dim DT_CLIENT As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(DT_CLIENT)
                        Dim Current_Balance As String = DT_CLIENT.Rows(0).ItemArray(0)
                        Dim Current_Balance_Gold As String = DT_CLIENT.Rows(0).ItemArray(1)

                        Dim Added_Balance As String
                        Dim Added_Balance_Gold As String
                        Dim Added_Balance_Grams As String = 0
                        ' Starts from the row's stored cost and is scaled by the current quantity
                        ' on the owning form, with the same rule the add used.
                        Dim Added_Balance_Dollar = Marked_Value

                        'IN CASE OF DIAMOND ITEM , GET QUANTITY TO ADD
                        If Receiver = "Diamond PO" Then
                            If Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "1" And Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "" And Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "0" Then
                                Added_Balance_Dollar = Math.Round(Added_Balance_Dollar * Frm_Operations_PO_Diamond_Item.T_Qty.Text, 2)
                            End If
                        ElseIf Receiver = "Maintenance" Then
                            If Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "1" And Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "" And Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "0" Then
                                Added_Balance_Dollar = Math.Round(Added_Balance_Dollar * Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text, 2)
                            End If
                        End If

                        ' A zero or negative amount skips the reversal, but the detail row is
                        ' still soft-deleted below.
                        If Added_Balance_Dollar > 0 Then

                            ' Undoes the add's subtraction: a client balance of 550 with an amount
                            ' of 450 returns to 1000.
                            Added_Balance = CDbl(Current_Balance) + CDbl(Added_Balance_Dollar)

                            Added_Balance_Gold = Current_Balance_Gold

                            sql = " Update Clients set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@ID"

                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Added_Balance
                            cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = Added_Balance_Gold
                            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Supplier_C_ID_Stones
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()

                            ' The reversal is recorded as a Debit with Credit '0', mirroring the
                            ' credit line the add wrote.
                            sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,
balance_before,Balance_After,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,C_ID,R_ID,Priority,Remarks) values (@Entry_date,@Debit,'0',@Balance_Before,
                 @Balance_After,'0',@Credit_Grams,
                 @Balance_Before_Grams,@Balance_After_Grams
                 ,@Reference,@C_ID,@R_ID,'2',@Remarks)"

                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(Now())
                            ' The scaled amount goes into Debit, so the add and delete statement
                            ' lines carry equal values when the quantity has not changed in
                            ' between.
                            cmd.Parameters.Add("@Debit", SqlDbType.NVarChar).Value = Added_Balance_Dollar
                            cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Current_Balance
                            cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = Added_Balance
                            cmd.Parameters.Add("@Credit_Grams", SqlDbType.NVarChar).Value = Added_Balance_Grams
                            cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Current_Balance_Gold
                            cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Added_Balance_Gold
                            cmd.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = "Delete Service " & DG_Services("Service_Type", DG_Services.SelectedRows(0).Index).Value.ToString()
                            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = CStr(CInt(Supplier_C_ID_Stones))
                            cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = T_Barcode.Text
                            cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = DG_Services("Notes", DG_Services.SelectedRows(0).Index).Value.ToString()
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                        End If
                    Else

                        'Update Supplier Account - IF Single Supplier is chosen
                        sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@ID"
                        ' Supplier path of the reversal, reached when linking is off or no client
                        ' ID applies.
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                        adp = New SqlDataAdapter(cmd)
                        Dim DT_SUPPLIER As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(DT_SUPPLIER)
                        Dim Current_Balance As String = DT_SUPPLIER.Rows(0).ItemArray(0)
                        Dim Current_Balance_Gold As String = DT_SUPPLIER.Rows(0).ItemArray(1)

                        Dim Added_Balance As String
                        Dim Added_Balance_Gold As String
                        Dim Added_Balance_Grams As String = 0
                        ' As in the client path, the stored cost is rescaled with the owning
                        ' form's current quantity.
                        Dim Added_Balance_Dollar = Marked_Value

                        'IN CASE OF DIAMOND ITEM , GET QUANTITY TO ADD
                        If Receiver = "Diamond PO" Then
                            If Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "1" And Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "" And Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "0" Then
                                Added_Balance_Dollar = Math.Round(Added_Balance_Dollar * Frm_Operations_PO_Diamond_Item.T_Qty.Text, 2)
                            End If
                        ElseIf Receiver = "Maintenance" Then
                            If Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "1" And Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "" And Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "0" Then
                                Added_Balance_Dollar = Math.Round(Added_Balance_Dollar * Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text, 2)
                            End If
                        End If

                        If Added_Balance_Dollar > 0 Then

                            ' Subtracts what the add added: 1450 minus 450 gives 550 again. VB
                            ' converts both strings to numbers for subtraction, then stores the
                            ' result back as text.
                            Added_Balance = Current_Balance - Added_Balance_Dollar
                            Added_Balance_Gold = Current_Balance_Gold

                            sql = " Update Suppliers set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@ID"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Added_Balance
                            cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = Added_Balance_Gold
                            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()


                            ' Supplier statement reversal line with the amount in Debit_Dollar and
                            ' '0' in Credit_Dollar.
                            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,S_ID,R_ID,Priority,Remarks) values (@Entry_date,@Debit_Dollar,'0',@Balance_Before_Dollar,
                 @Balance_After_Dollar,'0',@Credit_Grams,
                 @Balance_Before_Grams,@Balance_After_Grams
                 ,@Reference,@S_ID,@R_ID,'2',@Remarks)"

                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(Now())
                            cmd.Parameters.Add("@Debit_Dollar", SqlDbType.NVarChar).Value = Added_Balance_Dollar
                            cmd.Parameters.Add("@Balance_Before_Dollar", SqlDbType.NVarChar).Value = Current_Balance
                            cmd.Parameters.Add("@Balance_After_Dollar", SqlDbType.NVarChar).Value = Added_Balance
                            cmd.Parameters.Add("@Credit_Grams", SqlDbType.NVarChar).Value = Added_Balance_Grams
                            cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Current_Balance_Gold
                            cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Added_Balance_Gold
                            ' The reference is built from the row's own Service_Type, not the
                            ' combo box, so it names the service actually being removed.
                            cmd.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = "Delete Service " & DG_Services("Service_Type", DG_Services.SelectedRows(0).Index).Value.ToString()
                            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = CStr(CInt(S_ID))
                            cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = T_Barcode.Text
                            cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = DG_Services("Notes", DG_Services.SelectedRows(0).Index).Value.ToString()
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                        End If
                    End If
                End If


                ' The row is only flagged, never removed. It keeps its data along with who deleted
                ' it and when.
                sql = " Update Inventory_Service_Details Set delete_flag='1',delete_date=@Delete_Date,
                        delete_user =@Delete_User 
                        where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Now())
                ' The deleting user is stored in upper case, while the add stores Modified_By as
                ' typed.
                cmd.Parameters.Add("@Delete_User", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Services("ID", DG_Services.SelectedRows(0).Index).Value.ToString()
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                ' The reversal, its statement line and the delete flag commit together. Any
                ' earlier failure rolls all of them back.
                transaction.Commit()
            Catch ex As Exception
                If transaction IsNot Nothing Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then con.Close()
                ' The "1" value skips the grid reload and button changes below.
                Transaction_Failed = "1"
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Finally

                If con.State = ConnectionState.Open Then con.Close()
            End Try
            ' After a committed delete the grid is reloaded and the row-edit buttons are hidden,
            ' since no row is being edited any more.
            If Transaction_Failed = "0" Then
                Load_Details()
                ' The delete and update buttons stay hidden until the form shows them again for
                ' another selected row.
                B_DELETE_ROW.Visible = False
                B_UPDATE_ROW.Visible = False
                Clear_Fields()
            End If
        End If
    End Sub
End Class
