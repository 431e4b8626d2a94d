' Deletes and adds production service entries and opens the lookup and stock-import pop-ups for
' the stone and other-details sections. The delete and add handlers share the form-level fields
' con, transaction, cmd, sql and Transaction_Failed. Each handler opens con if needed, runs its
' SQL in one transaction and commits. On any exception it rolls back, sets Transaction_Failed to
' "1", shows a failure message and closes con in Finally. A grid is reloaded only while the flag
' is still "0", so the flag must be reset after opening and before the first command, and every
' parameter is sent as NVarChar text.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Production
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fires on a click in any cell content of DG_Gold and asks for confirmation, with No as the
    ''' default button. On Yes it calls Delete_Gold_Item per the quantity and then flags a row of
    ''' Production_Service_Details as deleted. The row stays in the table with delete_flag '1', a
    ''' delete date and the upper-cased user name.
    ''' </summary>
    Private Sub DG_Gold_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Gold.CellContentClick
        Dim dr_veh As Object
        dr_veh = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", vbYesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Delete !")

        If dr_veh = MsgBoxResult.Yes Then
            Dim qty = T_Qty.Text
            ' An empty quantity counts as one. Quantities of 0 and 1 both delete a single item;
            ' any other positive whole number calls Delete_Gold_Item that many times, and any
            ' other text calls it none.
            If qty = "" Then qty = "1"
            If qty = "1" Or qty = "0" Then
                Delete_Gold_Item()
            Else
                Dim i As Integer = 0
                Dim n As Integer = 0
                Integer.TryParse(qty, n)
                Do While i < n
                    Delete_Gold_Item()
                    i = i + 1
                Loop

            End If

            ' A new transaction is begun only when con is closed; if con is already open, whatever
            ' the transaction field holds is used as is.
            Try
                If con.State = ConnectionState.Closed Then
                    transaction = Nothing
                    con.Open()
                    transaction = con.BeginTransaction
                End If
                ' Resetting here clears a "1" left by an earlier failed operation, so the reload
                ' check below can pass again.
                Transaction_Failed = "0"
                sql = " Update Production_Service_Details Set delete_flag='1',delete_date=@Delete_Date,
                        delete_user =@Delete_User 
                        where ID= @ID"
                cmd = New SqlCommand(sql, con)
                ' CStr(Now) formats the date with the current culture, so the stored text depends
                ' on the machine's regional settings.
                cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Delete_User", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                ' The ID comes from the first selected row of DG_Gold, not from e.RowIndex of the
                ' clicked cell. With no row selected, this indexing throws and ends in the Catch
                ' as a failed operation.
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Gold.Item("ID", DG_Gold.SelectedRows(0).Index).Value.ToString
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                transaction.Commit()
            Catch ex As Exception
                If (Not transaction Is Nothing) Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                Transaction_Failed = "1"
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Finally
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try

            ' The grid reloads only on success, but Clear_Fields below runs whether the update
            ' succeeded or not.
            If Transaction_Failed = "0" Then
                Load_Details()
            End If
            Clear_Fields()

        End If


    End Sub


    ''' <summary>
    ''' Adds a service line to the production order held in PO_ID. Supplier and service cost are
    ''' required, and blank optional fields get defaults. Then, in one transaction, it optionally
    ''' charges an account and writes a statement row, and finally inserts the service row.
    ''' </summary>
    Private Sub B_Add_Service_Click(sender As Object, e As EventArgs) Handles B_Add_Service.Click

        If S_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory")
            Exit Sub

        ElseIf T_Service_Cost.Text = "" Then

            Cls_Other_Functions.LocalizedMsgBox("Service Cost is mandatory")
            Exit Sub
        ElseIf T_Total_Selling.Text = "" Then

            ' Because of the ElseIf chain, this default is reached only when supplier and service
            ' cost are both filled; an empty total selling then takes the total cost text.
            T_Total_Selling.Text = T_Total_Cost.Text

        End If
        ' Blank stone count and price per stone become "0", and a blank service selling price
        ' copies the service cost, so the insert below never receives those fields as empty text.
        If T_Settings_Stones_Count.Text = "" Then T_Settings_Stones_Count.Text = "0"
        If T_Setting_Price_Per_Stone.Text = "" Then T_Setting_Price_Per_Stone.Text = "0"
        If T_Service_Selling.Text = "" Then T_Service_Selling.Text = T_Service_Cost.Text

        Try
            ' A connection left open is closed first, so the handler always works on a freshly
            ' opened connection and a transaction it began itself.
            If con.State = ConnectionState.Open Then con.Close()
            transaction = Nothing
            con.Open() : transaction = con.BeginTransaction
            Transaction_Failed = "0"

            '=================================Update Balance of the Supplier================================
            '===============================================================================================
            If S_ID <> "" And CB_O_Add_Cost.Checked = True Then
                ' When the supplier is linked to a client, the charge goes to that client's
                ' account and statement; otherwise it goes to the supplier's own account and
                ' statement. Linked means a client ID other than empty or "0", with the main
                ' form's Link_Supplier_Client set to "1".
                If Supplier_C_ID_Others <> "" And Supplier_C_ID_Others <> "0" And Frm_Main.Link_Supplier_Client = "1" Then
                    sql = "Select Account_Balance,Account_Balance_Gold from Clients where ID=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Supplier_C_ID_Others
                    adp = New SqlDataAdapter(cmd)
                    Dim Account_Data_Table2 As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(Account_Data_Table2)
                    ' Rows(0) needs a matching client row; if none exists this throws, and the
                    ' whole add, including the service row, is rolled back.
                    Dim Ex_Balance As String = Account_Data_Table2.Rows(0).ItemArray(0)
                    Dim Ex_Balance_Gold As String = Account_Data_Table2.Rows(0).ItemArray(1)

                    Dim New_Balance_Dollar, New_Balance_Gold As String
                    Dim Rem_debit_Gold As String = 0
                    Dim Rem_Debit = T_Service_Cost.Text
                    ' Any quantity other than blank, "0" or "1" multiplies the unit cost, rounded
                    ' to two places; e.g. cost 12.5 with quantity 3 gives 37.5. Those three values
                    ' leave the charge at the plain cost.
                    If T_Qty.Text <> "1" And T_Qty.Text <> "" And T_Qty.Text <> "0" Then
                        Rem_Debit = Math.Round(Rem_Debit * T_Qty.Text, 2)
                    End If

                    ' A charge of zero or less skips the balance and statement updates, but the
                    ' service row is still inserted afterwards.
                    If Rem_Debit > 0 Then
                        ' For a linked client the charge is subtracted: a balance of 100 with a
                        ' charge of 37.5 becomes 62.5. The gold balance is carried over unchanged,
                        ' and the statement records zero grams.
                        New_Balance_Dollar = Ex_Balance - Rem_Debit
                        New_Balance_Gold = Ex_Balance_Gold
                        sql = " Update Clients set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = New_Balance_Dollar
                        cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = New_Balance_Gold
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Supplier_C_ID_Others
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        '==============================Update the Statement============================================
                        '==============================================================================================
                        sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,
balance_before,Balance_After,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,C_ID,R_ID,Priority,Remarks) values (@Entry_date,'0',@Credit,@balance_before,
                 @Balance_After,'0',@Credit_Grams,
                 @balance_before_Grams,@balance_after_Grams
                 ,@Reference,@C_ID,@R_ID,'2',@Remarks)"
                        ' The statement row records the charge as a credit with debit '0',
                        ' together with the before and after balances. It uses priority '2', puts
                        ' the service type in the reference and stores the barcode as R_ID.
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(Now)
                        cmd.Parameters.Add("@Credit", SqlDbType.NVarChar).Value = Rem_Debit
                        cmd.Parameters.Add("@balance_before", SqlDbType.NVarChar).Value = Ex_Balance
                        cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = New_Balance_Dollar
                        cmd.Parameters.Add("@Credit_Grams", SqlDbType.NVarChar).Value = Rem_debit_Gold
                        cmd.Parameters.Add("@balance_before_Grams", SqlDbType.NVarChar).Value = Ex_Balance_Gold
                        cmd.Parameters.Add("@balance_after_Grams", SqlDbType.NVarChar).Value = New_Balance_Gold
                        cmd.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = "Add Service Production " & CB_SERVICE_TYPE.Text
                        ' CStr(CInt(...)) rewrites the ID in integer form, e.g. "007" becomes "7";
                        ' text that cannot be converted throws and rolls the transaction back.
                        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = CStr(CInt(Supplier_C_ID_Others))
                        cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = T_Barcode.Text
                        cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_SERVICE_NOTES.Text
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If

                Else

                    '=================================Update Balance of the Supplier================================
                    '===============================================================================================

                    sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                    adp = New SqlDataAdapter(cmd)
                    Dim Account_Data_Table2 As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(Account_Data_Table2)
                    ' As in the client branch, a missing supplier row makes Rows(0) throw and
                    ' rolls back the whole add.
                    Dim Ex_Balance As String = Account_Data_Table2.Rows(0).ItemArray(0)
                    Dim Ex_Balance_Gold As String = Account_Data_Table2.Rows(0).ItemArray(1)

                    Dim New_Balance_Dollar, New_Balance_Gold As String
                    Dim Rem_debit_Gold As String = 0
                    Dim Rem_Debit = T_Service_Cost.Text
                    If T_Qty.Text <> "1" And T_Qty.Text <> "" And T_Qty.Text <> "0" Then
                        Rem_Debit = Math.Round(Rem_Debit * T_Qty.Text, 2)
                    End If

                    If Rem_Debit > 0 Then
                        ' The supplier balance rises by the charge, the opposite direction from
                        ' the client branch: 100 with a charge of 37.5 becomes 137.5.
                        New_Balance_Dollar = CDbl(Ex_Balance) + CDbl(Rem_Debit)
                        New_Balance_Gold = Ex_Balance_Gold
                        sql = " Update Suppliers set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = New_Balance_Dollar
                        cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = New_Balance_Gold
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        '==============================Update the Statement============================================
                        '==============================================================================================
                        sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,S_ID,R_ID,Priority,Remarks) values (@Entry_date,'0',@Credit_Dollar,@balance_before_Dollar,
                 @Balance_After_Dollar,'0',@Credit_Grams,
                 @balance_before_Grams,@balance_after_Grams
                 ,@Reference,@S_ID,@R_ID,'2',@Remarks)"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(Now)
                        cmd.Parameters.Add("@Credit_Dollar", SqlDbType.NVarChar).Value = Rem_Debit
                        cmd.Parameters.Add("@balance_before_Dollar", SqlDbType.NVarChar).Value = Ex_Balance
                        cmd.Parameters.Add("@Balance_After_Dollar", SqlDbType.NVarChar).Value = New_Balance_Dollar
                        cmd.Parameters.Add("@Credit_Grams", SqlDbType.NVarChar).Value = Rem_debit_Gold
                        cmd.Parameters.Add("@balance_before_Grams", SqlDbType.NVarChar).Value = Ex_Balance_Gold
                        cmd.Parameters.Add("@balance_after_Grams", SqlDbType.NVarChar).Value = New_Balance_Gold
                        cmd.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = "Add Service Production " & CB_SERVICE_TYPE.Text
                        cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = CStr(CInt(S_ID))
                        cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = T_Barcode.Text
                        cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_SERVICE_NOTES.Text
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                End If
            End If

            ' The service row is inserted last in the same transaction, so it is saved only if any
            ' balance and statement changes above also succeeded. Total_Cost stores the unit
            ' service cost as typed, not the quantity-multiplied charge.
            sql = " Insert into  Production_Service_Details (PO_Number, Entry_Date, Modified_By,
 Barcode, Description,
 Service_Type,S_ID,Stones,Price_Per_Stone,Total_Cost,Total_Selling,Notes, Delete_Flag,Add_Cost_Supplier )
                    Values (@PO_Number, @Entry_Date, @Modified_By,
 @Barcode, @Description,
 @Service_Type,@S_ID,@Stones,@Price_Per_Stone,@Total_Cost,@Total_Selling,@Notes, @Delete_Flag,@Add_Cost_Supplier )
    
                "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@PO_Number", SqlDbType.NVarChar).Value = PO_ID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text

            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text

            cmd.Parameters.Add("@Service_Type", SqlDbType.NVarChar).Value = CB_SERVICE_TYPE.Text
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID

            cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = T_Settings_Stones_Count.Text
            cmd.Parameters.Add("@Price_Per_Stone", SqlDbType.NVarChar).Value = T_Setting_Price_Per_Stone.Text
            cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = T_Service_Cost.Text
            cmd.Parameters.Add("@Total_Selling", SqlDbType.NVarChar).Value = T_Service_Selling.Text
            cmd.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = T_SERVICE_NOTES.Text
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            ' Add_Cost_Supplier records the checkbox that decided the account charge above. It is
            ' "1" even when a charge of zero or less skipped the balance update.
            If CB_O_Add_Cost.Checked = True Then
                cmd.Parameters.Add("@Add_Cost_Supplier", SqlDbType.NVarChar).Value = "1"
            Else
                cmd.Parameters.Add("@Add_Cost_Supplier", SqlDbType.NVarChar).Value = "0"
            End If
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            transaction.Commit()

        Catch ex As Exception
            If (Not transaction Is Nothing) Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
        ' Only on success are the services grid reloaded and the fields cleared; after a failure
        ' the entered values stay on the form for another attempt.
        If Transaction_Failed = "0" Then
            Load_Details_Services()
            Clear_Fields()
        End If


    End Sub


    ''' <summary>
    ''' Sets the lookup form's Receiver key before showing it, so the value is already in place when
    ''' the form opens. Show is modeless, so the handler returns at once.
    ''' </summary>
    Private Sub BP_Search2_Click(sender As Object, e As EventArgs) Handles BP_Search2.Click
        Frm_LookUp.Receiver = "Production Other Details"
        Frm_LookUp.Show()
    End Sub


    ''' <summary>
    ''' Works like BP_Search2_Click but passes the "Production Stone Details" key, the same key
    ''' BP_Import_Click gives the import pop-up.
    ''' </summary>
    Private Sub BP_Search1_Click(sender As Object, e As EventArgs) Handles BP_Search1.Click
        Frm_LookUp.Receiver = "Production Stone Details"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' Fills the import pop-up's barcode, receiver, stock description and external reference from
    ''' this form and sets its weight label to "Carat". All of this happens before the pop-up is
    ''' shown modelessly.
    ''' </summary>
    Private Sub BP_Import_Click(sender As Object, e As EventArgs) Handles BP_Import.Click

        Frm_Popup_Import_Stock.Barcode = T_Barcode.Text
        Frm_Popup_Import_Stock.Receiver = "Production Stone Details"
        Frm_Popup_Import_Stock.Stock_Description = Stock_Description
        Frm_Popup_Import_Stock.External_Ref_Number = External_Ref_Number

        Frm_Popup_Import_Stock.L_Weight.Text = "Carat"

        Frm_Popup_Import_Stock.Show()

    End Sub


End Class
