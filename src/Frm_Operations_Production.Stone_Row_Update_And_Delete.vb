' Updates or soft-deletes the stone line of a production entry selected in DG_Stones, working
' through the form's shared con, cmd, adp, sql and transaction fields. An update rewrites the
' row's stone fields from the input controls with a single command that is not in a transaction. A
' delete flags the row inside one transaction. In that same transaction it calls Return_To_Stock
' to give imported carats back to Stones_Inventory and reverses any cost charged to the supplier,
' so a failure at any step rolls all of it back. After a completed update, or a successful delete,
' the grid is reloaded, the row buttons are hidden and the fields are cleared.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Production
    Inherits System.Windows.Forms.Form

    '----Transactions
    '------------------


    Private Sub B_UPDATE_ROW_Click(sender As Object, e As EventArgs) Handles B_UPDATE_ROW.Click
        ' Any connection left open by an earlier action is closed first, so Open below does not
        ' fail on an already open connection. A failure to close is ignored.
        Try
            con.Close()
        Catch ex As Exception
        End Try
        ' Only carat and total cost are checked here. Every other field is saved as whatever text
        ' its control holds, including empty text.
        If T_Carat.Text = "" Then
            LocalizedMsgBox("Carat is mandatory") : Exit Sub
        End If
        If T_Total_Cost.Text = "" Then
            LocalizedMsgBox("Cost is mandatory") : Exit Sub
        End If

        '---------------------------------UPDating ROW


        sql = " Update Production_Stone_Details 
Set Modified_By=@Modified_By,
 Carat=@Carat, Cut=@Cut, Clarity=@Clarity, Color=@Color, 
Stones=@Stones, Stone_Type=@Stone_Type, Dimensions=@Dimensions,
Certificate_Number=@Certificate_Number,
            Purchase_Carat=@Purchase_Carat, Total_Cost=@Total_Cost,  
Selling_Carat=@Selling_Carat, Total_Selling=@Total_Selling, 
Approximate_Weight=@Approximate_Weight, Import_Flag=@Import_Flag, Import_Barcode=@Import_Barcode
        Where ID=@ID
    
                "
        ' There is no Catch, so a database error still closes the connection in Finally and then
        ' leaves the handler before the grid reload and field clearing below.
        Try
        con.Open()

        ' Every value is sent as NVarChar text, so conversion to each column's type happens on the
        ' server.
        cmd = New SqlCommand(sql, con)


        cmd.Parameters.Add("@PO_Number", SqlDbType.NVarChar).Value = PO_ID
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
        cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
        cmd.Parameters.Add("@Inventory_ID", SqlDbType.NVarChar).Value = "0"
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text
        cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = T_Carat.Text
        cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = CB_Cut.Text
        cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = CB_Clarity.Text
        cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = CB_Color.Text
        cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = T_Stones_Count.Text
        cmd.Parameters.Add("@Stone_Type", SqlDbType.NVarChar).Value = CB_Stone_Name.Text
        cmd.Parameters.Add("@Dimensions", SqlDbType.NVarChar).Value = T_Dimensions.Text
        cmd.Parameters.Add("@Certificate_Number", SqlDbType.NVarChar).Value = T_Certificate_Number.Text
        cmd.Parameters.Add("@Purchase_Carat", SqlDbType.NVarChar).Value = T_Purchase_Price_Carat.Text
        cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = T_Total_Cost.Text
        cmd.Parameters.Add("@Selling_Carat", SqlDbType.NVarChar).Value = T_Selling_Price_Carat.Text
        cmd.Parameters.Add("@Total_Selling", SqlDbType.NVarChar).Value = T_Total_Selling.Text
        ' The checkbox is stored as the text "1" when checked and "0" otherwise.
        If CB_Approximate_Weight.Checked = True Then
            cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "1"
        Else
            cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "0"
        End If
        ' Empty form-level import values default to "0", so a row not taken from stock keeps
        ' Import_Flag "0" and Import_Barcode "0". The delete handler returns carats only when
        ' Import_Flag is exactly "1".
        If Import_Carat_Flag = "" Then Import_Carat_Flag = "0"
        If Import_Barcode = "" Then Import_Barcode = "0" '---Could be "0" or the imported Barcode
        cmd.Parameters.Add("@Import_Flag", SqlDbType.NVarChar).Value = Import_Carat_Flag
        cmd.Parameters.Add("@Import_Barcode", SqlDbType.NVarChar).Value = Import_Barcode
        cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
        ' The row to update is identified by the ID of the first selected grid row. With no row
        ' selected, SelectedRows(0) throws before the command runs.
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Stones.Item("ID", DG_Stones.SelectedRows(0).Index).Value.ToString
        cmd.ExecuteNonQuery()

        Finally
            con.Close()
        End Try

        ' Reloading the grid shows the saved values. The row buttons are then hidden and the
        ' inputs emptied.
        Load_Details_Stones()
        B_Delete_Row.Visible = False
        B_UPDATE_ROW.Visible = False
        Clear_Fields()


    End Sub

    Private Sub B_Delete_Row_Click(sender As Object, e As EventArgs) Handles B_Delete_Row.Click
        ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
        If LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Delete !") = MsgBoxResult.Yes Then
            Try
                ' A transaction is begun only when this handler opens the connection. Every later
                ' command here and in Return_To_Stock is bound to this same transaction field.
                If con.State = ConnectionState.Closed Then
                    transaction = Nothing
                    con.Open()
                    transaction = con.BeginTransaction()
                End If
                ' Transaction_Failed starts at "0" and is set to "1" only in the Catch block. It
                ' decides below whether the grid is reloaded.
                Transaction_Failed = "0"

                ' The row is not removed. It is soft-deleted by setting delete_flag to '1',
                ' together with the date and the upper-cased user name.
                sql = " Update Production_Stone_Details Set delete_flag='1',delete_date=@Delete_Date,
                        delete_user =@Delete_User 
                        where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Delete_User", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Stones.Item("ID", DG_Stones.SelectedRows(0).Index).Value.ToString
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' The import flag, carat, stone count and import barcode are copied from the
                ' selected grid row into form-level fields, because Return_To_Stock takes no
                ' arguments and reads them from there.
                Import_Carat_Flag = DG_Stones.Item("Import_Flag", DG_Stones.SelectedRows(0).Index).Value.ToString.Trim
                ' Only rows whose trimmed Import_Flag is exactly "1" give their carats back to
                ' stock. Any other value, including the "0" default written on update, skips this
                ' step.
                If Import_Carat_Flag = "1" Then
                    Imported_Carat = DG_Stones.Item("Carat", DG_Stones.SelectedRows(0).Index).Value.ToString
                    Imported_Stone_Count = DG_Stones.Item("Stones", DG_Stones.SelectedRows(0).Index).Value.ToString
                    Import_Barcode = DG_Stones.Item("Import_Barcode", DG_Stones.SelectedRows(0).Index).Value.ToString
                    Return_To_Stock()
                End If

                ' Add_Cost_Supplier "1" marks a row whose cost is reversed here. The reversal is
                ' skipped for imported rows (Import_Carat_Flag "1") and for rows with an empty
                ' S_ID.
                If DG_Stones.Item("Add_Cost_Supplier", DG_Stones.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                    S_ID = DG_Stones.Item("S_ID", DG_Stones.SelectedRows(0).Index).Value.ToString
                    Dim Stone_Total_Cost As String = DG_Stones.Item("Total_Cost", DG_Stones.SelectedRows(0).Index).Value.ToString
                    If S_ID <> "" And Import_Carat_Flag <> "1" Then
                        ' B_Add_Click charges a linked client only when Supplier_C_ID_Stones
                        ' is set, which the supplier look-up does not do, so the charge and
                        ' its reversal are on the supplier's own account.
                        Supplier_C_ID_Stones = "0"

                        If Supplier_C_ID_Stones <> "0" Then
                            sql = "Select Account_Balance,Account_Balance_Gold from Clients where ID=@C_ID"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = Supplier_C_ID_Stones
                            adp = New SqlDataAdapter(cmd)
                            Dim Client_Table As New DataTable
                            cmd.Transaction = transaction
                            adp.SelectCommand.ExecuteNonQuery()
                            adp.Fill(Client_Table)
                            Dim Client_Balance_Before As String = CStr(Client_Table.Rows(0).ItemArray(0))
                            Dim Client_Balance_Gold_Before As String = CStr(Client_Table.Rows(0).ItemArray(1))
                            Dim Client_Balance_After, Client_Balance_Gold_After As String
                            Dim Credit_Grams As String = CStr(0)
                            Dim Debit_Amount As String = Stone_Total_Cost
                            If T_Qty.Text <> "1" And T_Qty.Text <> "" And T_Qty.Text <> "0" Then Debit_Amount = CStr(Math.Round(CDbl(Debit_Amount) * CDbl(T_Qty.Text), 2))
                            If CDbl(Debit_Amount) > 0 Then
                                Client_Balance_After = CStr(CDbl(Client_Balance_Before) + CDbl(Debit_Amount))
                                Client_Balance_Gold_After = Client_Balance_Gold_Before

                                sql = " Update Clients set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@C_ID"
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Client_Balance_After
                                cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = Client_Balance_Gold_After
                                cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = Supplier_C_ID_Stones
                                cmd.Transaction = transaction
                                cmd.ExecuteNonQuery()

                                sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,
balance_before,Balance_After,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,C_ID,R_ID,Priority,Remarks) values (@Entry_Date,@Debit,'0',@Balance_Before,
                 @Balance_After,'0',@Credit_Grams,
                 @Balance_Before_Grams,@Balance_After_Grams
                 ,'Delete Stones Production',@C_ID,@R_ID,'2','')"
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                                cmd.Parameters.Add("@Debit", SqlDbType.NVarChar).Value = Debit_Amount
                                cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Client_Balance_Before
                                cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = Client_Balance_After
                                cmd.Parameters.Add("@Credit_Grams", SqlDbType.NVarChar).Value = Credit_Grams
                                cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Client_Balance_Gold_Before
                                cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Client_Balance_Gold_After
                                cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = CStr(CInt(Supplier_C_ID_Stones))
                                cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = T_Barcode.Text
                                cmd.Transaction = transaction
                                cmd.ExecuteNonQuery()
                            End If
                        Else
                            ' The supplier's money and gold balances are read inside the
                            ' transaction, so the new balance is computed from the same values
                            ' that are then written back. A missing supplier row makes Rows(0)
                            ' throw, which rolls back the whole delete.
                            sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@S_ID"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
                            adp = New SqlDataAdapter(cmd)
                            Dim Supplier_Balance_Table As New DataTable
                            cmd.Transaction = transaction
                            adp.SelectCommand.ExecuteNonQuery()
                            adp.Fill(Supplier_Balance_Table)
                            Dim Supplier_Balance_Before As String = CStr(Supplier_Balance_Table.Rows(0).ItemArray(0))
                            Dim Supplier_Balance_Gold_Before As String = CStr(Supplier_Balance_Table.Rows(0).ItemArray(1))
                            Dim Supplier_Balance_After, Supplier_Balance_Gold_After As String
                            Dim Credit_Grams As String = CStr(0)
                            Dim Debit_Amount As String = Stone_Total_Cost
                            ' Quantity scales the stone cost only when T_Qty holds something other
                            ' than "", "0" or "1". A cost of 150.5 with quantity 3 gives
                            ' Math.Round(451.5, 2) = 451.5, while an empty or "1" quantity leaves
                            ' 150.5.
                            If T_Qty.Text <> "1" And T_Qty.Text <> "" And T_Qty.Text <> "0" Then Debit_Amount = CStr(Math.Round(CDbl(Debit_Amount) * CDbl(T_Qty.Text), 2))
                            ' A zero or negative amount writes neither the balance update nor a
                            ' statement line.
                            If CDbl(Debit_Amount) > 0 Then
                                ' The amount is subtracted from the supplier balance: 1000 before
                                ' with a 451.5 debit gives 548.5 after. The gold balance is
                                ' carried over unchanged.
                                Supplier_Balance_After = CStr(CDbl(Supplier_Balance_Before) - CDbl(Debit_Amount))
                                Supplier_Balance_Gold_After = Supplier_Balance_Gold_Before

                                sql = " Update Suppliers set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@S_ID"
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Supplier_Balance_After
                                cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = Supplier_Balance_Gold_After
                                cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
                                cmd.Transaction = transaction
                                cmd.ExecuteNonQuery()

                                ' The statement line records the debit, the balances before and
                                ' after, zero grams, and the production barcode as R_ID, which
                                ' ties it to the deleted production row.
                                sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,S_ID,R_ID,Priority,Remarks) values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,
                 @Balance_After_Dollar,'0',@Credit_Grams,
                 @Balance_Before_Grams,@Balance_After_Grams
                 ,'Delete Stones Production',@S_ID,@R_ID,'2','')"
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                                cmd.Parameters.Add("@Debit_Dollar", SqlDbType.NVarChar).Value = Debit_Amount
                                cmd.Parameters.Add("@Balance_Before_Dollar", SqlDbType.NVarChar).Value = Supplier_Balance_Before
                                cmd.Parameters.Add("@Balance_After_Dollar", SqlDbType.NVarChar).Value = Supplier_Balance_After
                                cmd.Parameters.Add("@Credit_Grams", SqlDbType.NVarChar).Value = Credit_Grams
                                cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Supplier_Balance_Gold_Before
                                cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Supplier_Balance_Gold_After
                                ' S_ID passes through CInt here, so a value that is not numeric
                                ' throws and the whole delete is rolled back.
                                cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = CStr(CInt(S_ID))
                                cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = T_Barcode.Text
                                cmd.Transaction = transaction
                                cmd.ExecuteNonQuery()
                            End If
                        End If
                    End If
                End If

                ' Commit runs only if every step above succeeded. The soft delete, the stock
                ' return, the supplier balance and the log rows they write are therefore saved
                ' together or not at all.
                transaction.Commit()
            Catch ex As Exception
                ' Rollback undoes every command bound to the transaction. The user sees a generic
                ' failure message, and the grid keeps its current contents.
                If transaction IsNot Nothing Then transaction.Rollback()
                If con.State = ConnectionState.Open Then con.Close()
                Transaction_Failed = "1"
                LocalizedMsgBox("Operation Failed.")
            Finally
                If con.State = ConnectionState.Open Then con.Close()
            End Try

            ' Once the user has confirmed, the row buttons are hidden and the inputs cleared
            ' whether the delete succeeded or failed. Only the grid reload depends on success.
            If Transaction_Failed = "0" Then Load_Details_Stones()
            B_Delete_Row.Visible = False
            B_UPDATE_ROW.Visible = False
            Clear_Fields()
        End If
    End Sub

    ''' <summary>
    ''' Returns the carats of a deleted imported row to Stones_Inventory and logs the movement in
    ''' Gems_Audit_Log. It needs con open, transaction active, and Import_Barcode, Imported_Carat
    ''' and Imported_Stone_Count already set. Every command joins that transaction, so it commits or
    ''' rolls back with the caller's delete.
    ''' </summary>
    Public Sub Return_To_Stock()
        ' The stock item must still exist, must not be soft-deleted and must have a carat of zero
        ' or more. Only NoStones_Flag is used from the row found.
        sql = " select   Carat, Cut, Clarity, Color,Stone_Size, Stones_Qty, Purchase_Price_Carat, Purchase_Price_Carat_After_Discount, Stone_Cost_Price,Certificate_Flag, Certificate_Type, 
                 Certificate_Number, Cachette_Number,S_ID,Barcode,NoStones_Flag,
                 Selling_Price_Carat, Discount_Selling, Dimension_Length, Dimension_Width, Dimension_Depth,Stone_Type,S_ID

                    from Stones_Inventory  
                 where Barcode=@Barcode and delete_flag='0' and carat>=0"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Import_Barcode
        adp = New SqlDataAdapter(cmd)
        Dim Stock_Table As New DataTable
        cmd.Transaction = transaction
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Stock_Table)
        ' A missing stock item is not an error. The user is told, nothing is returned to stock,
        ' and the caller still commits the delete.
        If Stock_Table.Rows.Count = 0 Then
            LocalizedMsgBox("Item No Longer Exist in Stock, Carats will not be return to Inventory", MsgBoxStyle.Information, "")
        Else
            Dim NoStones_Flag As String = Stock_Table.Rows(0)("NoStones_Flag").ToString.Trim
            ' Items with NoStones_Flag "1" track carats only, so only Carat is increased and the
            ' log records "Stones Not Counted". Other items get back both carats and stone count.
            If NoStones_Flag.Trim = "1" Then
                ' Carat is added on the server: 10.25 ct in stock plus a returned 1.5 ct gives
                ' 11.75 ct.
                sql = "Update Stones_Inventory set Carat=Carat+@Carat 
                where Barcode=@Barcode
                and delete_flag='0'"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = Imported_Carat
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Import_Barcode
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' Balances are re-read after the update inside the same transaction, so CT_Balance
                ' and Stones_Balance in the log show the stock after the return. This read does
                ' not filter on delete_flag and uses the first row found for the barcode.
                sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where Barcode =@Barcode "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Import_Barcode
                adp = New SqlDataAdapter(cmd)
                Dim Balance_Table As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Balance_Table)
                Dim CT_Balance As String = CStr(Balance_Table.Rows(0)("Carat"))
                Dim Stones_Balance As String = CStr(Balance_Table.Rows(0)("Stones_Qty"))

                sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Import_Barcode
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = "N/A"
                ' The action text names the production barcode, so the audit entry can be traced
                ' to the deleted production row.
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = " Delete at Production - " & T_Barcode.Text
                cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = Imported_Carat
                cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = "Stones Not Counted"
                cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = CT_Balance
                cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Balance
                cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = Balance_Table.Rows(0)("Warehouse")
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            Else
                ' Both columns grow by the returned amounts: 10.25 ct and 40 stones in stock plus
                ' 1.5 ct and 6 stones gives 11.75 ct and 46 stones.
                sql = "Update Stones_Inventory set Carat=Carat+@Carat ,
                Stones_Qty= Stones_Qty+@Stones_Qty 
                where Barcode=@Barcode
                and delete_flag='0'"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = Imported_Carat
                cmd.Parameters.Add("@Stones_Qty", SqlDbType.NVarChar).Value = Imported_Stone_Count
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Import_Barcode
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where Barcode =@Barcode "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Import_Barcode
                adp = New SqlDataAdapter(cmd)
                Dim Balance_Table As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Balance_Table)
                Dim CT_Balance As String = CStr(Balance_Table.Rows(0)("Carat"))
                Dim Stones_Balance As String = CStr(Balance_Table.Rows(0)("Stones_Qty"))

                sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Import_Barcode
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = "N/A"
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = " Delete at Production - " & T_Barcode.Text
                cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = Imported_Carat
                ' Unlike the carat-only branch, this branch logs the returned stone count.
                cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = Imported_Stone_Count
                cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = CT_Balance
                cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Balance
                cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = Balance_Table.Rows(0)("Warehouse")
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If
        End If
    End Sub
End Class
