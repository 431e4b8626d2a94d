' Handles three jobs on the stone-details form: soft-deleting the selected stone row along with
' the account entries that deletion triggers, switching the service-type inputs, and recomputing
' the service cost as the price is typed. The delete path runs every database step on the shared
' connection con and the shared transaction, so all its updates commit together or the catch rolls
' them back. Row values come from the selected DG row, and quantities come from whichever parent
' form the Receiver string names ("Diamond PO" or "Maintenance"). Changing the service type shows
' the matching inputs and then resolves a service supplier into S_ID and T_Service_Supplier_Name.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_PO_Diamond_Item_Stone_Details
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks for confirmation, which defaults to No, then soft-deletes the selected stone, returns
    ''' imported stones to stock, and posts a 'Delete Stones' statement entry against the charged
    ''' supplier or its linked client, all in one transaction.
    ''' </summary>
    Private Sub B_DELETE_ROW_Click(sender As Object, e As EventArgs) Handles B_DELETE_ROW.Click
        If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Delete !") = MsgBoxResult.Yes Then
            Try
                ' A new connection and transaction are created only when the connection is closed;
                ' if it is already open, the existing transaction object is reused.
                If con.State = ConnectionState.Closed Then
                    transaction = Nothing
                    con.Open()
                    transaction = con.BeginTransaction
                End If
                ' Reset here and set to "1" only in the catch, so the grid reloads after the Try
                ' block only when every step succeeded.
                Transaction_Failed = "0"
                ' The row is kept and only flagged, so Load_Details can leave it out. The date is
                ' sent as CStr(Now), so its text format follows the current culture.
                sql = " Update Inventory_Stone_Details Set delete_flag='1',delete_date=@Delete_Date,
                        delete_user =@Delete_User 
                        where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                ' Every read below uses DG.SelectedRows(0). With no selected row this throws, and
                ' the catch reports "Operation Failed." after rolling back.
                cmd.Parameters.AddWithValue("@ID", DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                ' Import_Flag "1" marks a stone taken from stock. Its carats, stone count and
                ' barcode are copied into shared fields just before Return_To_Stock is called
                ' inside the same transaction.
                Import_Carat_Flag = DG.Item("Import_Flag", DG.SelectedRows(0).Index).Value.ToString.Trim
                If Import_Carat_Flag = "1" Then
                    Imported_Carat = DG.Item("Carat", DG.SelectedRows(0).Index).Value.ToString
                    Imported_Stone_Count = DG.Item("Stones", DG.SelectedRows(0).Index).Value.ToString
                    Import_Barcode = DG.Item("Import_Barcode", DG.SelectedRows(0).Index).Value.ToString
                    Return_To_Stock()
                End If


                ' Only rows whose cost was charged to a supplier (flag "1") get an account entry.
                ' Imported stones are also excluded by the check below, so they only go back to
                ' stock.
                Dim Add_Cost_Supplier As String = DG.Item("Add_Cost_Supplier", DG.SelectedRows(0).Index).Value.ToString.Trim
                If Add_Cost_Supplier = "1" Then
                    S_ID = DG.Item("S_ID", DG.SelectedRows(0).Index).Value.ToString
                    Dim Stones_Charge_Cost As String = DG.Item("Total_Cost", DG.SelectedRows(0).Index).Value.ToString
                    If S_ID <> "" And Import_Carat_Flag <> "1" Then


                        ' When suppliers are linked to clients (flag "1"), the supplier's C_ID
                        ' decides which account is adjusted. Any failure here, such as a missing
                        ' supplier row, falls back to "0", which means the supplier's own account
                        ' is used.
                        If Frm_Main.Link_Supplier_Client = "1" Then
                            Try
                                sql = "Select C_ID from Suppliers where ID=@S_ID"
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@S_ID", S_ID)
                                adp = New SqlDataAdapter(cmd)
                                Dim S_Supplier = New DataTable()
                                cmd.Transaction = transaction
                                adp.SelectCommand.ExecuteNonQuery()
                                adp.Fill(S_Supplier)

                                Supplier_C_ID_Stones = S_Supplier.Rows(0)("C_ID").ToString.Trim
                                If Supplier_C_ID_Stones = "" Then Supplier_C_ID_Stones = "0"
                            Catch
                                Supplier_C_ID_Stones = "0"
                            End Try

                        Else
                            Supplier_C_ID_Stones = "0"
                        End If

                        ' Client branch: the linked client's dollar balance goes up by the amount,
                        ' and the gold balance is written back unchanged.
                        If Supplier_C_ID_Stones <> "0" Then
                            sql = "Select Account_Balance,Account_Balance_Gold from Clients where ID=@C_ID"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@C_ID", Supplier_C_ID_Stones)
                            adp = New SqlDataAdapter(cmd)
                            Dim Client_Balance = New DataTable()
                            cmd.Transaction = transaction
                            adp.SelectCommand.ExecuteNonQuery()
                            adp.Fill(Client_Balance)
                            ' This lookup is outside the inner Try, so a missing client row throws
                            ' and rolls back the whole delete.
                            Dim Account_Balance_Amount_Last_After As String = Client_Balance.Rows(0).ItemArray(0)
                            Dim Account_Balance_Gold_Last_After As String = Client_Balance.Rows(0).ItemArray(1)


                            Dim Account_Balance_Amount As String
                            Dim Account_Balance_Gold As String
                            Dim Credit_In_Grams As String = 0
                            ' Starts from the row's Total_Cost text and is scaled by the parent
                            ' form's quantity below.
                            Dim Credit_In_Dollars = Stones_Charge_Cost

                            ' The quantity applies only when it is not "1", "" or "0". Example:
                            ' Total_Cost "12.5" with T_Qty "3" gives Math.Round(37.5, 2) = 37.5.
                            If Receiver = "Diamond PO" Then
                                If Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "1" And Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "" And Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "0" Then
                                    Credit_In_Dollars = Math.Round(Credit_In_Dollars * Frm_Operations_PO_Diamond_Item.T_Qty.Text, 2)
                                End If

                            ElseIf Receiver = "Maintenance" Then
                                If Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "1" And Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "" And Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "0" Then
                                    Credit_In_Dollars = Math.Round(Credit_In_Dollars * Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text, 2)
                                End If
                            End If


                            ' A zero or negative amount writes neither a balance change nor a
                            ' statement row.
                            If Credit_In_Dollars > 0 Then
                                ' Example: a client balance of 100 plus an amount of 37.5 gives
                                ' 137.5.
                                Account_Balance_Amount = CDbl(Account_Balance_Amount_Last_After) + CDbl(Credit_In_Dollars)
                                Account_Balance_Gold = Account_Balance_Gold_Last_After

                                sql = " Update Clients set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@C_ID"
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@Account_Balance", Account_Balance_Amount)
                                cmd.Parameters.AddWithValue("@Account_Balance_Gold", Account_Balance_Gold)
                                cmd.Parameters.AddWithValue("@C_ID", Supplier_C_ID_Stones)
                                cmd.Transaction = transaction
                                cmd.ExecuteNonQuery()

                                ' The amount goes into Debit with Credit '0', no grams moved,
                                ' before and after balances recorded, and Priority '2'. R_ID ties
                                ' the entry to the item barcode in T_Barcode.
                                sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,
balance_before,Balance_After,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,C_ID,R_ID,Priority,Remarks) values (@Entry_Date,@Debit,'0',@Balance_Before,
                 @Balance_After,'0',@Credit_Grams,
                 @Balance_Before_Grams,@Balance_After_Grams
                 ,'Delete Stones',@C_ID,@R_ID,'2','')"
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                                cmd.Parameters.AddWithValue("@Debit", Credit_In_Dollars)
                                cmd.Parameters.AddWithValue("@Balance_Before", Account_Balance_Amount_Last_After)
                                cmd.Parameters.AddWithValue("@Balance_After", Account_Balance_Amount)
                                cmd.Parameters.AddWithValue("@Credit_Grams", Credit_In_Grams)
                                cmd.Parameters.AddWithValue("@Balance_Before_Grams", Account_Balance_Gold_Last_After)
                                cmd.Parameters.AddWithValue("@Balance_After_Grams", Account_Balance_Gold)
                                ' CStr(CInt(...)) normalises the id to an integer string. A
                                ' non-numeric C_ID throws and rolls back.
                                cmd.Parameters.AddWithValue("@C_ID", CStr(CInt(Supplier_C_ID_Stones)))
                                cmd.Parameters.AddWithValue("@R_ID", T_Barcode.Text)
                                cmd.Transaction = transaction
                                cmd.ExecuteNonQuery()
                            End If

                        Else

                            ' Supplier branch, used when there is no linked client. It mirrors the
                            ' client branch but moves the balance in the opposite direction.
                            sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@S_ID"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@S_ID", S_ID)
                            adp = New SqlDataAdapter(cmd)
                            Dim S_Balance = New DataTable()
                            cmd.Transaction = transaction
                            adp.SelectCommand.ExecuteNonQuery()
                            adp.Fill(S_Balance)
                            Dim Account_Balance_Amount_Last_After As String = S_Balance.Rows(0).ItemArray(0)
                            Dim Account_Balance_Gold_Last_After As String = S_Balance.Rows(0).ItemArray(1)


                            Dim Account_Balance_Amount As String
                            Dim Account_Balance_Gold As String
                            Dim Credit_In_Grams As String = 0
                            Dim Credit_In_Dollars = Stones_Charge_Cost

                            If Receiver = "Diamond PO" Then
                                If Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "1" And Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "" And Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "0" Then
                                    Credit_In_Dollars = Math.Round(Credit_In_Dollars * Frm_Operations_PO_Diamond_Item.T_Qty.Text, 2)
                                End If
                            ElseIf Receiver = "Maintenance" Then
                                If Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "1" And Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "" And Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "0" Then
                                    Credit_In_Dollars = Math.Round(Credit_In_Dollars * Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text, 2)
                                End If
                            End If

                            If Credit_In_Dollars > 0 Then
                                ' Example: a supplier balance of 100 minus an amount of 37.5 gives
                                ' 62.5.
                                Account_Balance_Amount = Account_Balance_Amount_Last_After - Credit_In_Dollars
                                Account_Balance_Gold = Account_Balance_Gold_Last_After

                                sql = " Update Suppliers set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@S_ID"
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@Account_Balance", Account_Balance_Amount)
                                cmd.Parameters.AddWithValue("@Account_Balance_Gold", Account_Balance_Gold)
                                cmd.Parameters.AddWithValue("@S_ID", S_ID)
                                cmd.Transaction = transaction
                                cmd.ExecuteNonQuery()

                                ' Same layout as the client statement: the amount goes into
                                ' Debit_Dollar, Credit_Dollar is '0' and grams are unchanged.
                                sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,S_ID,R_ID,Priority,Remarks) values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before,
                 @Balance_After,'0',@Credit_Grams,
                 @Balance_Before_Grams,@Balance_After_Grams
                 ,'Delete Stones',@S_ID,@R_ID,'2','')"
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                                cmd.Parameters.AddWithValue("@Debit_Dollar", Credit_In_Dollars)
                                cmd.Parameters.AddWithValue("@Balance_Before", Account_Balance_Amount_Last_After)
                                cmd.Parameters.AddWithValue("@Balance_After", Account_Balance_Amount)
                                cmd.Parameters.AddWithValue("@Credit_Grams", Credit_In_Grams)
                                cmd.Parameters.AddWithValue("@Balance_Before_Grams", Account_Balance_Gold_Last_After)
                                cmd.Parameters.AddWithValue("@Balance_After_Grams", Account_Balance_Gold)
                                cmd.Parameters.AddWithValue("@S_ID", CStr(CInt(S_ID)))
                                cmd.Parameters.AddWithValue("@R_ID", T_Barcode.Text)
                                cmd.Transaction = transaction
                                cmd.ExecuteNonQuery()
                            End If

                        End If


                    End If
                End If


                ' Nothing above is visible to other connections until this commit succeeds.
                transaction.Commit()


            Catch ex As Exception
                ' Undoes the soft delete, the stock return and any balance or statement writes
                ' made so far.
                If Not transaction Is Nothing Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If

                Transaction_Failed = "1"
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")

            Finally
                ' Closing in both outcomes means the next click starts a fresh connection and
                ' transaction.
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try

            If Transaction_Failed = "0" Then
                Load_Details()
            End If

            ' Runs whatever the outcome, so the form always leaves edit mode after a delete
            ' attempt.
            B_DELETE_ROW.Visible = False
            B_UPDATE_ROW.Visible = False
            Clear_Fields()
        End If


    End Sub

    ''' <summary>
    ''' Shows the inputs for the chosen service type and then re-resolves the service supplier for
    ''' it.
    ''' </summary>
    Private Sub CB_SERVICE_TYPE_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_SERVICE_TYPE.SelectedIndexChanged
        If CB_SERVICE_TYPE.Text = "Settings" Then
            L_Settings_Stones_Count.Visible = True
            L_Setting_Price_Per_Stone.Text = "Setting Price / Stone"
            T_Settings_Stones_Count.Visible = True
            L_Setting_Price_Per_Stone.Visible = True
            T_Setting_Price_Per_Stone.Visible = True
            ' For "Settings" the stone count is prefilled from the item's total stones, and the
            ' cost is count × price per stone.
            T_Settings_Stones_Count.Text = T_Total_Stones.Text
        ElseIf CB_SERVICE_TYPE.Text = "Labor" Then
            ' For "Labor" the same price box becomes a per-gram price. The visibility of
            ' T_Settings_Stones_Count is not changed here.
            L_Settings_Stones_Count.Visible = True
            L_Setting_Price_Per_Stone.Text = "Labor Price / Gram"
            L_Setting_Price_Per_Stone.Visible = True
            T_Setting_Price_Per_Stone.Visible = True
        Else
            L_Settings_Stones_Count.Visible = False
            T_Settings_Stones_Count.Visible = False
            L_Setting_Price_Per_Stone.Visible = False
            T_Setting_Price_Per_Stone.Visible = False
        End If
        ' Runs on every selection change, including a change to an unmatched type.
        Check_Service_Supplier_Mapping()
    End Sub
    ''' <summary>
    ''' Picks the service supplier in this order: the first active mapping row for the current
    ''' service type, then Frm_Main's default repair supplier, and otherwise the placeholder text
    ''' with an empty S_ID.
    ''' </summary>
    Sub Check_Service_Supplier_Mapping()
        sql = "Select S_ID,S.Name from Setup_Repair_Services_Mapping Sp, Suppliers S 
            where Service_Type=@Service_Type and S.ID=Sp.S_ID and Sp.Delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Service_Type", CB_SERVICE_TYPE.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable()
        ' Opens and closes con itself, so it needs the connection to be closed when it is called;
        ' Open on an already open connection throws.
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        If dt.Rows.Count > 0 Then

            ' If several suppliers are mapped to one service type, the first returned row wins.
            S_ID = dt.Rows(0).ItemArray(0)
            T_Service_Supplier_Name.Text = dt.Rows(0).ItemArray(1)

        Else
            ' Errors in the default-supplier lookup are swallowed, leaving S_ID and the name box
            ' as they were before the call.
            Try
                If Frm_Main.Repair_Order_Default_S_ID <> "" Then
                    sql = "Select Name from Suppliers where id=@S_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID", Frm_Main.Repair_Order_Default_S_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt_S_ID = New DataTable()
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt_S_ID)
                    con.Close()

                    S_ID = Frm_Main.Repair_Order_Default_S_ID
                    T_Service_Supplier_Name.Text = dt_S_ID.Rows(0).ItemArray(0)
                Else
                    S_ID = ""
                    T_Service_Supplier_Name.Text = "Select Supplier"
                End If

            Catch
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Recomputes T_Service_Cost on each price keystroke. Text is compared to and multiplied by
    ''' numbers through VB's implicit conversion, so non-numeric text throws, the exception is
    ''' swallowed, and the previous cost stays.
    ''' </summary>
    Private Sub T_Setting_Price_Per_Stone_TextChanged(sender As Object, e As EventArgs) Handles T_Setting_Price_Per_Stone.TextChanged
        Try
            If CB_SERVICE_TYPE.Text = "Settings" Then
                ' Example: 4 stones × 12.5 per stone gives 50. A zero on either side leaves the
                ' cost untouched.
                If T_Settings_Stones_Count.Text <> 0 And T_Setting_Price_Per_Stone.Text <> 0 Then
                    T_Service_Cost.Text = Math.Round(T_Settings_Stones_Count.Text * T_Setting_Price_Per_Stone.Text, 2)
                End If
            ElseIf CB_SERVICE_TYPE.Text = "Labor" Then
                ' For the two business names listed, labor is priced on the parent item's
                ' 18K-equivalent gold weight. Any other business uses the plain gold weight.
                If Frm_Main.Business_Name = "Tornelix Jewelry" Or Frm_Main.Business_Name = "Sysafen Jewelry" Then
                    If Receiver = "Diamond PO" Then
                        If Frm_Operations_PO_Diamond_Item.T_P_Equivalent_Gold_18K.Text <> 0 And T_Setting_Price_Per_Stone.Text <> 0 Then
                            ' Example: an 18K-equivalent weight of 6.2 g × 15 per gram gives 93.
                            T_Service_Cost.Text = Math.Round(Frm_Operations_PO_Diamond_Item.T_P_Equivalent_Gold_18K.Text * T_Setting_Price_Per_Stone.Text, 2)
                        End If

                    ElseIf Receiver = "Maintenance" Then
                        ' Here the maintenance form exposes Equivalent_18K as a member value
                        ' rather than a text box.
                        If Frm_Operations_Inventory_Maintenance_Production.Equivalent_18K <> 0 And T_Setting_Price_Per_Stone.Text <> 0 Then
                            T_Service_Cost.Text = Math.Round(Frm_Operations_Inventory_Maintenance_Production.Equivalent_18K * T_Setting_Price_Per_Stone.Text, 2)
                        End If
                    End If
                Else
                    If Receiver = "Diamond PO" Then
                        ' For other businesses the Diamond PO path uses T_Weight_Gold_A as the
                        ' gram weight.
                        If Frm_Operations_PO_Diamond_Item.T_Weight_Gold_A.Text <> 0 And T_Setting_Price_Per_Stone.Text <> 0 Then
                            T_Service_Cost.Text = Math.Round(Frm_Operations_PO_Diamond_Item.T_Weight_Gold_A.Text * T_Setting_Price_Per_Stone.Text, 2)
                        End If

                    ElseIf Receiver = "Maintenance" Then
                        If Frm_Operations_Inventory_Maintenance_Production.T_Weight_Gold.Text <> 0 And T_Setting_Price_Per_Stone.Text <> 0 Then
                            T_Service_Cost.Text = Math.Round(Frm_Operations_Inventory_Maintenance_Production.T_Weight_Gold.Text * T_Setting_Price_Per_Stone.Text, 2)
                        End If
                    End If
                End If
            End If
        Catch
        End Try
    End Sub
End Class
