' Deletes an inventory item from the gold maintenance form and hosts assorted form helpers. Delete
' soft-flags the item and writes an audit row. It can also post two supplier adjustments: one for
' the metal, in grams or in dollars for silver and platinum, and one in dollars for labor. All of
' these writes go through one shared connection and transaction. The other handlers look up
' supplier IDs and group margins, filter key presses, step through grid rows, render a QR code
' from a URL, and let the user drag a rectangle on the gallery picture to crop its background
' image. Shared form fields such as con, cmd, adp, sql, DG_Temp and A_ID are reused by each method
' in turn, so these handlers expect to run one at a time on the UI thread.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Inventory_Maintenance_Gold
    Inherits Form

#Region "Close_Form_Click()"

    ''' <summary>
    ''' Deletes the selected item only after Inventory_ID is set and the user confirms. All writes
    ''' run inside one transaction, so the soft delete, the audit row and any supplier postings
    ''' commit or roll back together.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        If Inventory_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Item should be selected first")
            Exit Sub
        End If
        ' Only a return value of 6 from the confirmation box continues; any other answer leaves
        ' the method with nothing written.
        Dim a = Cls_Other_Functions.LocalizedMsgBox(("Are you sure you want to Delete the Entry ?"), 276, "Confirm Delete !")
        If a = 6 Then
            Try
                ' The connection is opened and the transaction begun together, and only when the
                ' connection is closed; every command below sets cmd.Transaction to this same
                ' object.
                If con.State = ConnectionState.Closed Then
                    con.Open()
                    transaction = con.BeginTransaction()
                End If
                ' Cleared here and set to "1" only in the Catch, so the field reset at the end
                ' runs only when no step threw.
                Transaction_Failed = "0"
                ' With an empty barcode nothing is written, yet the flow still reaches the commit
                ' below and the fields are then cleared.
                If T_Barcode.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Item Selection is mandatory", MsgBoxStyle.Information, "")
                Else
                    ' Soft delete: the row stays in Inventory and is only flagged, stamped with
                    ' the current time as text and the upper-cased login name.
                    sql = "update Inventory set Delete_Flag='1',Delete_Date=@Delete_Date,Delete_By=@Delete_By   where ID =@ID "
                    cmd = New SqlCommand(sql, con)
                    cmd.Transaction = transaction
                    cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                    cmd.Parameters.AddWithValue("@Delete_By", Frm_Login.T_USER.Text.ToUpper())
                    cmd.Parameters.AddWithValue("@ID", Inventory_ID)
                    cmd.ExecuteNonQuery()

                    ' The audit row records prices as text built from the form, e.g. "3/g - 5
                    ' Fixed". Qty comes from Qty_Old, Stock_Qty from the quantity box, and the
                    ' source is the literal 'Inventory Delete'.
                    sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,Warehouse,Employee,Remarks,Barcode, Description, Qty, Entry_Date, Source,weight_Gold,Stock_Qty) values (  @Cost_Price,@Selling_Price,@Warehouse,@Employee,@Remarks,@Barcode,@Description,@Qty,@Entry_Date,'Inventory Delete' ,@Weight_Gold,@Stock_Qty)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Transaction = transaction
                    cmd.Parameters.AddWithValue("@Cost_Price", T_Labor_Cost_Price_Usd.Text & "/g - " & T_Labor_Cost_Price_Fixed.Text & " Fixed")
                    cmd.Parameters.AddWithValue("@Selling_Price", T_Labor_Selling_Price_USD.Text & "/g - " & T_Labor_Selling_Price_Fixed.Text & " Fixed")
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                    cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                    cmd.Parameters.AddWithValue("@Qty", Qty_Old)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                    cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Gold.Text)
                    cmd.Parameters.AddWithValue("@Stock_Qty", T_QTY.Text)
                    cmd.ExecuteNonQuery()

                    ' The supplier postings run only when this box is ticked; every CDbl below
                    ' throws on non-numeric text, which lands in the Catch and rolls everything
                    ' back.
                    If CB_Supplier_Adjustment.Checked Then
                        A_Date = CStr(Now)
                        Dim Amount As String
                        Dim Debit As String = "0"
                        Dim Credit As String = "0"
                        ' Metal amount is weight plus the loss percentage, multiplied by quantity
                        ' unless the item is Bulk: weight 10, loss 5, qty 2 gives (10 +
                        ' 10×0.01×5)×2 = 21, and Bulk gives 10.5.
                        If CB_Item_Type.Text <> "Bulk" Then
                            Amount = CStr((CDbl(T_Weight_Gold.Text) + CDbl(T_Weight_Gold.Text) * 0.01 * CDbl(T_Loss_Percentage.Text)) * CDbl(T_QTY.Text))
                        Else
                            Amount = CStr(CDbl(T_Weight_Gold.Text) + CDbl(T_Weight_Gold.Text) * 0.01 * CDbl(T_Loss_Percentage.Text))
                        End If

                        ' The named karats multiply by the matching Frm_Main value and divide by
                        ' 995. Silver and Platinum multiply by a Frm_Main rate with no divisor.
                        ' Any other text containing K scales by karat/24, e.g. "20K" turns 21 into
                        ' 17.5, and text matching none leaves Amount unchanged.
                        If CB_Stock_Type.Text = "18K" Then
                            Amount = CStr(CDbl(Amount) * CDbl(Frm_Main.Stock_Type_18K_Value) / 995)
                        ElseIf CB_Stock_Type.Text = "14K" Then
                            Amount = CStr(CDbl(Amount) * CDbl(Frm_Main.Stock_Type_14K_Value) / 995)
                        ElseIf CB_Stock_Type.Text = "9K" Then
                            Amount = CStr(CDbl(Amount) * CDbl(Frm_Main.Stock_Type_9K_Value) / 995)
                        ElseIf CB_Stock_Type.Text = "21K" Then
                            Amount = CStr(CDbl(Amount) * CDbl(Frm_Main.Stock_Type_21K_Value) / 995)
                        ElseIf CB_Stock_Type.Text = "22K" Then
                            Amount = CStr(CDbl(Amount) * CDbl(Frm_Main.Stock_Type_22K_Value) / 995)
                        ElseIf CB_Stock_Type.Text = "24K" Then
                            Amount = CStr(CDbl(Amount) * CDbl(Frm_Main.Stock_Type_24K_Value) / 995)
                        ElseIf CB_Stock_Type.Text = "Silver" Then
                            Amount = CStr(CDbl(Amount) * CDbl(Frm_Main.Silver_925_Buying))
                        ElseIf CB_Stock_Type.Text = "Platinum" Then
                            Amount = CStr(CDbl(Amount) * CDbl(Frm_Main.Platinum_Buying))
                        ElseIf CB_Stock_Type.Text.Contains("K") Then
                            Dim Karat As String = CB_Stock_Type.Text.Replace("K", "")
                            Amount = CStr(CDbl(Amount) * CInt(Karat) / 24)
                        End If

                        ' When a fund type is set, the amount is rescaled by 995 over that value,
                        ' so a fund type of 995 leaves it as it is.
                        If Frm_Main.Main_Gold_Fund_Type <> "" Then
                            Amount = CStr(CDbl(Amount) * 995 / CDbl(Frm_Main.Main_Gold_Fund_Type))
                        End If

                        ' The next adjustment number is the current maximum plus one, so a maximum
                        ' of 41 gives 42. On an empty table MAX yields NULL, whose ToString is
                        ' empty, so numbering starts at 1. The read runs inside the transaction.
                        sql = " select max(A_ID) FROM Adjustments "
                        cmd = New SqlCommand(sql, con)
                        adp = New SqlDataAdapter(cmd)
                        Dim dt_Gold As New DataTable()
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt_Gold)
                        ' DG_Temp serves here only as a carrier to read the first cell of the
                        ' result.
                        DG_Temp.DataSource = dt_Gold
                        A_ID = DG_Temp.Item(0, 0).Value.ToString
                        If A_ID = "" Then
                            A_ID = "1"
                        Else
                            A_ID = CStr(CInt(A_ID) + 1)
                        End If

                        ' Silver and Platinum debit the supplier's dollar balance and write the
                        ' gold balance back unchanged. Every other stock type debits the gold
                        ' balance in grams and leaves dollars untouched, e.g. a gold balance of
                        ' 100 and an amount of 17.5 stores 82.5.
                        If CB_Stock_Type.Text = "Silver" Then
                            Balance_After_USD = CStr(CDbl(Balance_Before_USD) - CDbl(Amount))
                            sql = "Update Suppliers set account_balance_Gold= @Balance_Gold,account_balance= @Balance_USD where id= @S_ID"
                            cmd = New SqlCommand(sql, con)
                            cmd.Transaction = transaction
                            cmd.Parameters.AddWithValue("@Balance_Gold", Balance_Before_Gold)
                            cmd.Parameters.AddWithValue("@Balance_USD", Balance_After_USD)
                            cmd.Parameters.AddWithValue("@S_ID", S_ID)
                            cmd.ExecuteNonQuery()

                            ' Dollar-debit statement row: its gram columns before and after both
                            ' hold the unchanged gold balance. R_ID joins the adjustment number,
                            ' PO_ID and barcode, e.g. "AdID:42-PO:7-ABC".
                            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,'0','0',@Balance_Before_Grams,@Balance_After_Grams,'INV MAIN PO',@S_ID,@R_ID,'5')"
                            cmd = New SqlCommand(sql, con)
                            cmd.Transaction = transaction
                            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                            cmd.Parameters.AddWithValue("@Debit_Dollar", Amount)
                            cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Balance_Before_USD)
                            cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_After_USD)
                            cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_Gold)
                            cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_Before_Gold)
                            cmd.Parameters.AddWithValue("@S_ID", S_ID)
                            cmd.Parameters.AddWithValue("@R_ID", "AdID:" & A_ID & "-PO:" & PO_ID & "-" & T_Barcode.Text)
                            cmd.ExecuteNonQuery()
                        ElseIf CB_Stock_Type.Text = "Platinum" Then
                            Balance_After_USD = CStr(CDbl(Balance_Before_USD) - CDbl(Amount))
                            sql = "Update Suppliers set account_balance_Gold= @Balance_Gold,account_balance= @Balance_USD where id= @S_ID"
                            cmd = New SqlCommand(sql, con)
                            cmd.Transaction = transaction
                            cmd.Parameters.AddWithValue("@Balance_Gold", Balance_Before_Gold)
                            cmd.Parameters.AddWithValue("@Balance_USD", Balance_After_USD)
                            cmd.Parameters.AddWithValue("@S_ID", S_ID)
                            cmd.ExecuteNonQuery()

                            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,'0','0',@Balance_Before_Grams,@Balance_After_Grams,'INV MAIN PO',@S_ID,@R_ID,'5')"
                            cmd = New SqlCommand(sql, con)
                            cmd.Transaction = transaction
                            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                            cmd.Parameters.AddWithValue("@Debit_Dollar", Amount)
                            cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Balance_Before_USD)
                            cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_After_USD)
                            cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_Gold)
                            cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_Before_Gold)
                            cmd.Parameters.AddWithValue("@S_ID", S_ID)
                            cmd.Parameters.AddWithValue("@R_ID", "AdID:" & A_ID & "-PO:" & PO_ID & "-" & T_Barcode.Text)
                            cmd.ExecuteNonQuery()
                        Else
                            Balance_After_Gold = CStr(CDbl(Balance_Before_Gold) - CDbl(Amount))
                            sql = "Update Suppliers set account_balance_Gold= @Balance_Gold where id= @S_ID"
                            cmd = New SqlCommand(sql, con)
                            cmd.Transaction = transaction
                            cmd.Parameters.AddWithValue("@Balance_Gold", Balance_After_Gold)
                            cmd.Parameters.AddWithValue("@S_ID", S_ID)
                            cmd.ExecuteNonQuery()

                            ' Gram-debit statement row: the dollar before and after columns both
                            ' carry Balance_Before_USD, and the amount goes into Debit_Grams.
                            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0','0',@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'INV MAIN PO',@S_ID,@R_ID,'5')"
                            cmd = New SqlCommand(sql, con)
                            cmd.Transaction = transaction
                            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                            cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Balance_Before_USD)
                            cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_Before_USD)
                            cmd.Parameters.AddWithValue("@Debit_Grams", Amount)
                            cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_Gold)
                            cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_After_Gold)
                            cmd.Parameters.AddWithValue("@S_ID", S_ID)
                            cmd.Parameters.AddWithValue("@R_ID", "AdID:" & A_ID & "-PO:" & PO_ID & "-" & T_Barcode.Text)
                            cmd.ExecuteNonQuery()
                        End If

                        ' Debit and Credit are still "0" here, so the metal amount itself is
                        ' carried only by the supplier statement row; Ref_Id repeats A_ID.
                        sql = " Insert Into Adjustments (  A_ID, Entry_Date, Adjustment_Type, Debit, Credit, Reason, Ref_Id,Ref, Last_Modified,Modified_By) values (@A_ID,@Entry_Date,N'Supplier - Gold',@Debit,@Credit,'Inventory Gold Maintenance',@A_ID,@Ref,@Last_Modified,@Modified_By)"
                        cmd = New SqlCommand(sql, con)
                        cmd.Transaction = transaction
                        cmd.Parameters.AddWithValue("@A_ID", A_ID)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Debit", Debit)
                        cmd.Parameters.AddWithValue("@Credit", Credit)
                        cmd.Parameters.AddWithValue("@Ref", "AdID:" & A_ID & "-PO:" & PO_ID & "-" & T_Barcode.Text)
                        cmd.Parameters.AddWithValue("@Last_Modified", CStr(Now))
                        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
                        cmd.ExecuteNonQuery()

                        ' Labor charge in dollars is per-gram labor times weight plus the fixed
                        ' labor, both multiplied by quantity unless Bulk. Cost 3/g, weight 10,
                        ' fixed 5, qty 2 gives 3×2×10 + 5×2 = 70; Bulk gives 3×10 + 5 = 35.
                        Debit = "0"
                        Credit = "0"
                        If CB_Item_Type.Text <> "Bulk" Then
                            Amount = CStr(CDbl(T_Labor_Cost_Price_Usd.Text) * CDbl(T_QTY.Text) * CDbl(T_Weight_Gold.Text))
                            Amount = CStr(CDbl(Amount) + CDbl(T_Labor_Cost_Price_Fixed.Text) * CDbl(T_QTY.Text))
                        Else
                            Amount = CStr(CDbl(T_Labor_Cost_Price_Usd.Text) * CDbl(T_Weight_Gold.Text))
                            Amount = CStr(CDbl(Amount) + CDbl(T_Labor_Cost_Price_Fixed.Text))
                        End If

                        ' Read again after the metal adjustment was inserted in this transaction,
                        ' so this number follows it, e.g. 42 then 43.
                        sql = " select max(A_ID) FROM Adjustments "
                        cmd = New SqlCommand(sql, con)
                        adp = New SqlDataAdapter(cmd)
                        Dim dt_USD As New DataTable()
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt_USD)
                        DG_Temp.DataSource = dt_USD
                        A_ID = DG_Temp.Item(0, 0).Value.ToString
                        If A_ID = "" Then
                            A_ID = "1"
                        Else
                            A_ID = CStr(CInt(A_ID) + 1)
                        End If

                        ' Unlike the metal adjustment, the labor adjustment records its amount as
                        ' Credit.
                        Credit = Amount
                        ' Only the dollar balance moves, e.g. 500 − 75 = 425, from where the silver or
                        ' platinum posting above left it. The gram columns of the statement row are
                        ' both written with the balance before.
                        Dim Labor_Before_USD As String = If(CB_Stock_Type.Text = "Silver" OrElse CB_Stock_Type.Text = "Platinum", Balance_After_USD, Balance_Before_USD)
                        Balance_After_USD = CStr(CDbl(Labor_Before_USD) - CDbl(Amount))
                        sql = "Update Suppliers set account_balance= @Balance_USD where id= @S_ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Transaction = transaction
                        cmd.Parameters.AddWithValue("@Balance_USD", Balance_After_USD)
                        cmd.Parameters.AddWithValue("@S_ID", S_ID)
                        cmd.ExecuteNonQuery()

                        sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,'0','0',@Balance_Before_Grams,@Balance_After_Grams,'INV MAIN PO',@S_ID,@R_ID,'5')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Transaction = transaction
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Debit_Dollar", Amount)
                        cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Labor_Before_USD)
                        cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_After_USD)
                        cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_Gold)
                        cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_Before_Gold)
                        cmd.Parameters.AddWithValue("@S_ID", S_ID)
                        cmd.Parameters.AddWithValue("@R_ID", "AdID:" & A_ID & "-PO:" & PO_ID & "-" & T_Barcode.Text)
                        cmd.ExecuteNonQuery()

                        sql = " Insert Into Adjustments (  A_ID, Entry_Date, Adjustment_Type, Debit, Credit, Reason,Ref_Id, Ref, Last_Modified,Modified_By) values (@A_ID,@Entry_Date,N'Supplier - USD',@Debit,@Credit,'Inventory Gold Maintenance',@A_ID,@Ref,@Last_Modified,@Modified_By)"
                        cmd = New SqlCommand(sql, con)
                        cmd.Transaction = transaction
                        cmd.Parameters.AddWithValue("@A_ID", A_ID)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Debit", Debit)
                        cmd.Parameters.AddWithValue("@Credit", Credit)
                        cmd.Parameters.AddWithValue("@Ref", "AdID:" & A_ID & "-PO:" & PO_ID & "-" & T_Barcode.Text)
                        cmd.Parameters.AddWithValue("@Last_Modified", CStr(Now))
                        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
                        cmd.ExecuteNonQuery()
                    End If
                End If
                ' Reached both after all the writes and on the empty-barcode path that wrote
                ' nothing.
                transaction.Commit()
            Catch ex As Exception
                ' After a commit or rollback a SqlTransaction's Connection is Nothing, so this
                ' guard skips rolling back a transaction that has already finished.
                If transaction IsNot Nothing AndAlso transaction.Connection IsNot Nothing Then transaction.Rollback()
                If con.State = ConnectionState.Open Then con.Close()
                Transaction_Failed = "1"
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Finally
                ' The connection is closed on every path, so the next Delete opens it again and
                ' begins a fresh transaction.
                If con.State = ConnectionState.Open Then con.Close()
            End Try
            ' Fields are cleared and focus returns to the search barcode only on success; after a
            ' failure the entries stay for another attempt.
            If Transaction_Failed = "0" Then
                Clear_Fields()
                T_S_Barcode.Clear()
                T_S_Barcode.Focus()
            End If
        End If
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

#End Region

    Private Sub CB_Supplier_Adjustment_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Supplier_Adjustment.CheckedChanged

    End Sub

    Private Sub T_S_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_S_Barcode.TextChanged

    End Sub

#Region "PB_Gallery1_DoubleClick"

    ''' <summary>
    ''' In file-based image mode the shell opens the Directory value, and any error is ignored. In
    ''' database mode the popup is given its receiver before it is shown.
    ''' </summary>
    Private Sub PB_Gallery1_DoubleClick(sender As Object, e As EventArgs) Handles PB_Gallery1.DoubleClick
        If Frm_Main.Images_Location <> "DB" Then
            Try
                Process.Start(Directory)
            Catch
            End Try
        Else
            Frm_Popup_Enlarge_Image.receiver = "Gold Maintenance"
            Frm_Popup_Enlarge_Image.Show()
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Swallows the apostrophe, character code 39, so it never reaches the remarks text; every
    ''' other key passes.
    ''' </summary>
    Private Sub T_Remarks_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Remarks.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Only characters that Char.IsNumber accepts, which include non-ASCII digits, and Backspace
    ''' reach the print quantity box.
    ''' </summary>
    Private Sub T_Qty_Print_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Qty_Print.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

#Region "function CB_Supplier_TextChanged()"

    ''' <summary>
    ''' Resolves the typed supplier name to the ID of a supplier whose delete flag is '0'. When no
    ''' row matches, reading DG_Temp's first cell throws and the Catch clears both the text and
    ''' SS_ID. Setting the text to empty raises this handler again with an empty name.
    ''' </summary>
    Private Sub CB_Supplier_TextChanged(sender As Object, e As EventArgs) Handles CB_Supplier.TextChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable()
            ' Opened and closed around the query; if the connection is already open, Open throws
            ' and the same Catch clears the supplier.
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            SS_ID = DG_Temp.Item(0, 0).Value.ToString
        Catch
            CB_Supplier.Text = ""
            SS_ID = ""
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Scrolls the grid one row and moves the selection down via Row_Position. It then calls
    ''' DG_CellContentClick with Nothing arguments to load that row, so that handler must not rely
    ''' on its sender or event args. The inner Try ignores scroll errors at the grid's edge, and the
    ''' outer one ignores an index past the last row.
    ''' </summary>
    Private Sub B_Scroll_Down_Click(sender As Object, e As EventArgs) Handles BP_Scroll_Down.Click
        Try
            Try
                DG.FirstDisplayedScrollingRowIndex += 1
            Catch
            End Try
            DG.Rows(Row_Position).Selected = False
            Row_Position += 1
            DG.Rows(Row_Position).Selected = True
            DG_CellContentClick(Nothing, Nothing)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the down button, stepping Row_Position back by one.
    ''' </summary>
    Private Sub B_Scroll_Up_Click(sender As Object, e As EventArgs) Handles BP_Scroll_Up.Click
        Try
            Try
                DG.FirstDisplayedScrollingRowIndex -= 1
            Catch
            End Try
            DG.Rows(Row_Position).Selected = False
            Row_Position -= 1
            DG.Rows(Row_Position).Selected = True
            DG_CellContentClick(Nothing, Nothing)
        Catch

        End Try
    End Sub

    Private Sub T_NUM_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_NUM.KeyPress
    End Sub


#Region "function Show_QR_Code()"

    ''' <summary>
    ''' Renders T_External_URL as a QR code at error correction level Q with 20 pixels per module.
    ''' An empty URL takes the Load(Nothing) path and skips generation, and any failure is ignored,
    ''' leaving the previous image.
    ''' </summary>
    Sub Show_QR_Code()
        Try
            If T_External_URL.Text = "" Then
                PB_QR_CODE.Load(Nothing)
                Exit Sub
            End If
            Dim qrGenerator As New QRCoder.QRCodeGenerator()
            Dim qrCodeData As QRCoder.QRCodeData = qrGenerator.CreateQrCode(T_External_URL.Text, QRCoder.QRCodeGenerator.ECCLevel.Q)
            Dim qrCode As New QRCoder.QRCode(qrCodeData)
            Dim bitMap As Bitmap
            bitMap = qrCode.GetGraphic(20)
            PB_QR_CODE.Image = CType(bitMap, Image)

        Catch
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' The QR picture is refreshed only on this double-click, not while the URL is typed.
    ''' </summary>
    Private Sub T_External_URL_DoubleClick(sender As Object, e As EventArgs) Handles T_External_URL.DoubleClick
        Show_QR_Code()
    End Sub

    ''' <summary>
    ''' Replaces the URL with the result of Cls_Other_Functions.ShrinkURL; the QR picture is not
    ''' regenerated until the URL box is double-clicked.
    ''' </summary>
    Private Sub Label28_DoubleClick(sender As Object, e As EventArgs) Handles Label28.DoubleClick
        T_External_URL.Text = Cls_Other_Functions.ShrinkURL(T_External_URL.Text)
    End Sub

    ''' <summary>
    ''' Runs only when the text matches a list entry, and copies margin and allowed discount from
    ''' the first active row of that group. There is no Try here, so a group without an active row
    ''' makes dt.Rows(0) throw to the caller.
    ''' </summary>
    Private Sub CB_Group_TextChanged(sender As Object, e As EventArgs) Handles CB_Group.TextChanged
        If CB_Group.SelectedIndex <> -1 And CB_Group.Text <> "" Then
            sql = "select Margin_Profit,Allowed_Discount from setup_item_group 
                where item_group=@item_group and delete_flag='0'"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@item_group", CB_Group.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            T_Margin_Profit_Percentage.Text = dt.Rows(0)("Margin_Profit").ToString
            T_Default_Discount.Text = dt.Rows(0)("Allowed_Discount").ToString
        End If
    End Sub


#Region "Crop Feature"
    ''' <summary>
    ''' A drag starts only while crop mode is on and an image is loaded; the rectangle starts empty
    ''' at the press point.
    ''' </summary>
    Private Sub PB_Gallery1_MouseDown(sender As Object, e As MouseEventArgs) Handles PB_Gallery1.MouseDown
        If PB_Gallery1.BackgroundImage IsNot Nothing AndAlso isCropMode Then
            isDragging = True
            startPoint = e.Location
            cropRect = New Rectangle(e.Location, New Size(0, 0)) ' Initialize the rectangle
        End If
    End Sub

    ''' <summary>
    ''' Ends the drag but keeps cropRect, so Save can still use the last selection.
    ''' </summary>
    Private Sub PB_Gallery1_MouseUp(sender As Object, e As MouseEventArgs) Handles PB_Gallery1.MouseUp
        isDragging = False ' Stop dragging
    End Sub


    ''' <summary>
    ''' Width and height go negative when the mouse moves left of or above the start point. Such a
    ''' rectangle is neither drawn nor accepted by Save, because both require positive sizes.
    ''' </summary>
    Private Sub PB_Gallery1_MouseMove(sender As Object, e As MouseEventArgs) Handles PB_Gallery1.MouseMove
        If isDragging AndAlso isCropMode Then
            Dim width = e.X - startPoint.X
            Dim height = e.Y - startPoint.Y
            cropRect = New Rectangle(startPoint.X, startPoint.Y, width, height)
            PB_Gallery1.Refresh() ' Redraw to show the selection
        End If
    End Sub

    ''' <summary>
    ''' The red outline is drawn over the background image on each repaint while crop mode is on;
    ''' the Refresh calls in the mouse and crop handlers trigger it.
    ''' </summary>
    Private Sub PB_Gallery1_Paint(sender As Object, e As PaintEventArgs) Handles PB_Gallery1.Paint
        If cropRect.Width > 0 AndAlso cropRect.Height > 0 AndAlso isCropMode Then
            Using pen As New Pen(Color.Red, 2)
                e.Graphics.DrawRectangle(pen, cropRect) ' Draw the selection rectangle
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Enters crop mode and clears any earlier selection; without an image the button does nothing.
    ''' </summary>
    Private Sub B_CROP_Click(sender As Object, e As EventArgs) Handles B_CROP.Click
        If PB_Gallery1.BackgroundImage IsNot Nothing Then
            ' Enable Crop Mode
            isCropMode = True
            cropRect = Rectangle.Empty ' Clear any previous selection
            PB_Gallery1.Refresh()
        End If
    End Sub


    ''' <summary>
    ''' Maps the selection from control pixels to image pixels, crops the background image to it,
    ''' shows the result and leaves crop mode. Nothing happens without a positive selection.
    ''' </summary>
    Private Sub B_Save_Crop_Click(sender As Object, e As EventArgs) Handles B_Save_Crop.Click
        If PB_Gallery1.BackgroundImage IsNot Nothing AndAlso cropRect.Width > 0 AndAlso cropRect.Height > 0 Then
            ' Get the original bitmap
            Dim originalBitmap As Bitmap = CType(PB_Gallery1.BackgroundImage, Bitmap)

            ' Calculate scaling factors based on the PictureBox dimensions
            Dim scaleX As Double = originalBitmap.Width / PB_Gallery1.Width
            ' For example, a 2000 px wide image in a 500 px box gives scaleX 4, so a selection at
            ' x 50, width 100 reads source x 200, width 400. Under Zoom the letterbox offset is
            ' removed first and the larger ratio serves both axes.
            Dim scaleY As Double = originalBitmap.Height / PB_Gallery1.Height
            ' Outside Zoom each axis is scaled separately from the control's outer Width and
            ' Height, and no offset applies.
            Dim offsetX As Double = 0
            Dim offsetY As Double = 0
            ' Worked Zoom case: a 2000×1000 image in a 500×500 box gives scale max(4, 2) = 4 and
            ' is shown at 500×250. The offset is offsetY (500 − 250)/2 = 125, so a selection at y
            ' 150 maps to (150 − 125)×4 = 100.
            If PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom Then
                scaleX = Math.Max(originalBitmap.Width / PB_Gallery1.ClientSize.Width, originalBitmap.Height / PB_Gallery1.ClientSize.Height)
                scaleY = scaleX
                offsetX = (PB_Gallery1.ClientSize.Width - originalBitmap.Width / scaleX) / 2
                offsetY = (PB_Gallery1.ClientSize.Height - originalBitmap.Height / scaleY) / 2
            End If

            ' Adjust the crop rectangle to match the image scaling
            Dim adjustedRect As New Rectangle(
            CInt((cropRect.X - offsetX) * scaleX),
            CInt((cropRect.Y - offsetY) * scaleY),
            CInt(cropRect.Width * scaleX),
            CInt(cropRect.Height * scaleY)
            )

            ' Create the cropped bitmap
            Dim croppedBitmap As New Bitmap(adjustedRect.Width, adjustedRect.Height)
            ' Copies only the adjustedRect part of the source into the new bitmap, filling it one
            ' to one in pixels.
            Using g As Graphics = Graphics.FromImage(croppedBitmap)
                g.DrawImage(originalBitmap, New Rectangle(0, 0, croppedBitmap.Width, croppedBitmap.Height), adjustedRect, GraphicsUnit.Pixel)
            End Using

            ' Update PictureBox with the cropped image
            PB_Gallery1.BackgroundImage = croppedBitmap
            ' Layout is forced to Zoom so a later crop of this result takes the Zoom mapping
            ' above.
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom

            ' Exit crop mode
            isCropMode = False
            cropRect = Rectangle.Empty
            PB_Gallery1.Refresh()

        End If
    End Sub
#End Region

End Class
