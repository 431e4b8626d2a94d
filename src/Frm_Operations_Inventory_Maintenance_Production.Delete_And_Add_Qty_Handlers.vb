' Deletes an inventory item, adds a quantity to it, and handles the form's smaller events:
' keypress filters, cost and price recalculation, stepping through the grid and looking up the
' supplier. The delete and add-quantity handlers share the form-level con, transaction, cmd, sql
' and adp fields. Each writes the item change and an inventory_Audit_log row in one transaction
' and can push the new stock level to Shopify. Each then sets Transaction_Failed, which decides
' whether the success message and form reset run after the Try. Both need Inv_Id from an earlier
' selection. Delete also reads S_ID, Initial_Cost and Initial_Qty for the optional supplier
' credit.
Imports Seagull.BarTender.Print
Imports System.Drawing.Printing
Imports System.Math
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Soft-deletes the selected item and writes an 'Inventory Delete' audit row. It sets the
    ''' Shopify variant to quantity 0 when sync is configured. When supplier adjustment is ticked,
    ''' it also credits the supplier with the item's initial value. All of this runs in one
    ''' transaction, and any exception rolls it all back and leaves the form untouched.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        ' An empty Inv_Id means no item is loaded, so the handler stops before asking for
        ' confirmation.
        If Inv_Id = "" Then
            LocalizedMsgBox("Item Selection is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        Dim msg, style, title, response
        msg = "Are you sure you want to Delete the Entry ?"    ' Define message.
        ' DefaultButton2 makes No the default button, so pressing Enter does not delete.
        style = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2    ' Define buttons.
        title = "Confirm Delete !"    ' Define title.
        response = LocalizedMsgBox(msg, style, title)

        If response = MsgBoxResult.Yes Then    ' User chose Yes.
            Try
                ' A transaction is begun only when this handler opens the connection; every
                ' command below attaches it.
                If con.State = ConnectionState.Closed Then
                    con.Open()
                    transaction = con.BeginTransaction()
                End If
                ' Reset before any work; the Catch sets it to "1", and the check after the Try
                ' reads it.
                Transaction_Failed = "0"
                ' The row stays in the table, marked by Delete_Flag together with the deletion
                ' date and the upper-cased user name.
                sql = "update Inventory set Delete_Flag='1',Delete_Date=@Delete_Date,Delete_By=@Delete_By   where ID =@ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Delete_By", Frm_Login.T_USER.Text.ToUpper)
                ' If(x, "") sends an empty string when the field is Nothing, because AddWithValue
                ' with Nothing leaves the parameter unsupplied.
                cmd.Parameters.AddWithValue("@ID", If(Inv_Id, ""))
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' The audit row takes Qty from the Qty_old field and Stock_Qty from the on-screen
                ' T_QTY text; Source is fixed to 'Inventory Delete'.
                sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,warehouse,Employee,Remarks,Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Weight_Silver,Weight_Platinum,Stock_Qty) values (  @Cost_Price,@Selling_Price,@Warehouse,@Employee,@Remarks,@Barcode,@Description,@Qty,@Entry_Date,'Inventory Delete' ,@Weight_Gold,@Weight_Silver,@Weight_Platinum,@Stock_Qty)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Cost_Price", T_P_Total_Cost.Text)
                cmd.Parameters.AddWithValue("@Selling_Price", T_P_Selling_Price.Text)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                cmd.Parameters.AddWithValue("@Qty", If(Qty_old, ""))
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Weight_Gold", If(Equivalent_18K, ""))
                cmd.Parameters.AddWithValue("@Weight_Silver", If(Equivalent_Silver, ""))
                cmd.Parameters.AddWithValue("@Weight_Platinum", If(Equivalent_Platinum, ""))
                cmd.Parameters.AddWithValue("@Stock_Qty", T_QTY.Text)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' Website sync runs only when the flag is "1" and the URL, key and secret are all
                ' non-empty.
                If Frm_Main.Sync_Website_Qty = "1" AndAlso Not (Frm_Main.Website_Integration_URL = "" Or Frm_Main.Website_Integration_key = "" Or Frm_Main.Website_Integration_Secret = "") Then
                    If Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
                        If Not String.IsNullOrEmpty(T_Variant_ID.Text) Then
                            ' A deleted item's variant is set to 0. The returned Boolean is stored
                            ' but not read, so only an exception from this call would roll back
                            ' the transaction.
                            Dim bresult As Boolean = UpdateVariantQuantity(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, T_Variant_ID.Text, 0)
                        End If
                    ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then

                    End If
                End If

                ' The supplier adjustment credits S_ID's account with Initial_Cost times
                ' Initial_Qty.
                If CB_Supplier_Adjustment.Checked = True Then
                    ' A zero product skips the whole supplier posting, so no balance update or
                    ' statement row is written.
                    If Initial_Cost * Initial_Qty = 0 Then
                    Else
                        ' Example: Initial_Cost 25 and Initial_Qty 4 give Amount_Dollar 100. With
                        ' a buy rate of 10 and Currency_Control other than "Multiply", Amount_LBP
                        ' is 1000; with "Multiply" it is 100 / 10 = 10.
                        Dim Amount_Dollar As Double = Initial_Cost * Initial_Qty
                        Dim Amount_LBP As Double
                        If Frm_Main.Currency_Control = "Multiply" Then
                            Amount_LBP = Amount_Dollar / Frm_Main.LBP_RATE_Buy
                        Else
                            Amount_LBP = Amount_Dollar * Frm_Main.LBP_RATE_Buy
                        End If

                        ' Reads the supplier's balances and currency inside the same transaction
                        ' as the writes that follow.
                        sql = "Select Account_Balance,Account_Balance_Gold,Default_Currency from suppliers where ID=@ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@ID", If(S_ID, ""))
                        adp = New SqlDataAdapter(cmd)
                        Dim ds As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(ds)
                        ' The result is bound to the hidden DG_Temp grid and read by position:
                        ' column 0 is Account_Balance and column 1 is Account_Balance_Gold. An
                        ' unknown S_ID yields no rows, so Item(0,0) throws and everything rolls
                        ' back.
                        DG_Temp.DataSource = ds

                        Supplier_Balance_Before = DG_Temp.Item(0, 0).Value.ToString
                        Default_Currency = DG_Temp.Item("Default_Currency", 0).Value.ToString
                        ' The secondary-currency branch applies when the supplier's default
                        ' currency and the form's secondary-price checkbox disagree; it adds
                        ' Amount_LBP. The other branch subtracts Amount_Dollar, so a balance of
                        ' 500 with Amount_Dollar 100 becomes 400.
                        If (Default_Currency = "Secondary" And CB_Prices_Secondary_Currency.Checked = False) Or (Default_Currency = "Primary" And CB_Prices_Secondary_Currency.Checked = True) Then
                            Supplier_Balance_After = Supplier_Balance_Before + Amount_LBP
                        Else
                            Supplier_Balance_After = Supplier_Balance_Before - Amount_Dollar
                        End If

                        Supplier_Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString
                        ' The gold balance is carried over unchanged, so the statement row records
                        ' the same gold value before and after.
                        Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold

                        sql = " Update Suppliers set Account_Balance = @Account_Balance,Account_Balance_Gold = @Account_Balance_Gold where ID=@ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Account_Balance", Supplier_Balance_After)
                        cmd.Parameters.AddWithValue("@Account_Balance_Gold", Supplier_Balance_After_Gold)
                        cmd.Parameters.AddWithValue("@ID", If(S_ID, ""))
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                        Dim Credit_Amount As String
                        ' The same condition as the balance calculation chooses which amount goes
                        ' into Credit_Dollar. Both SQL texts insert the same columns in the same
                        ' order with Reference 'INV MAINT ADJST', R_ID '0' and Priority '2'.
                        If (Default_Currency = "Secondary" And CB_Prices_Secondary_Currency.Checked = False) Or (Default_Currency = "Primary" And CB_Prices_Secondary_Currency.Checked = True) Then
                            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
                balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,
                balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit_Dollar
                 ,@Balance_Before,@Balance_After,'0','0',
                 @Balance_Before_Gold,@Balance_After_Gold,
                 'INV MAINT ADJST',@S_ID,'0','2')"
                            Credit_Amount = CStr(Amount_LBP)
                        Else
                            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams
,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit_Dollar,@Balance_Before,
                 @Balance_After,'0','0',@Balance_Before_Gold,
                 @Balance_After_Gold,'INV MAINT ADJST',@S_ID
                 ,'0','2')"
                            Credit_Amount = CStr(Amount_Dollar)
                        End If
                        cmd = New SqlCommand(sql, con)
                        ' The statement date comes from the Entry_Date field, not from Now as in
                        ' the audit rows.
                        cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
                        cmd.Parameters.AddWithValue("@Credit_Dollar", Credit_Amount)
                        cmd.Parameters.AddWithValue("@Balance_Before", Supplier_Balance_Before)
                        cmd.Parameters.AddWithValue("@Balance_After", Supplier_Balance_After)
                        cmd.Parameters.AddWithValue("@Balance_Before_Gold", Supplier_Balance_Before_Gold)
                        cmd.Parameters.AddWithValue("@Balance_After_Gold", Supplier_Balance_After_Gold)
                        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                End If
                ' Commit is reached only if every command above completed without throwing.
                transaction.Commit()
            Catch ex As Exception

                ' A committed or rolled-back SqlTransaction has a null Connection, so this check
                ' skips rolling back a transaction that has already finished.
                If transaction IsNot Nothing AndAlso transaction.Connection IsNot Nothing Then transaction.Rollback()
                If con.State = ConnectionState.Open Then con.Close()
                Transaction_Failed = "1"
                LocalizedMsgBox("Operation Failed.")
            Finally

                ' Closing in Finally means the next handler call reopens the connection and begins
                ' a fresh transaction.
                If con.State = ConnectionState.Open Then con.Close()
            End Try
            ' On success the form is cleared, the search grid is reloaded only when the
            ' configuration flag is "1", and focus returns to the barcode scan box.
            If Transaction_Failed = "0" Then
                LocalizedMsgBox("Inventory Item Deleted Successfully", MsgBoxStyle.Information, "")
                Clear_Fields()
                If Frm_Main.Load_Grid_After_Inventory_Maintenance = "1" Then
                    B_Search_Click(Nothing, Nothing)
                End If
                T_S_Barcode.Clear()
                T_S_Barcode.Focus()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Production items open Frm_Production_Viewer by barcode; other items open Frm_Cart_Diamond_PO
    ''' by Inv_Id. Each field is set on the default form instance before Show.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_View_Details.Click
        If View_Type = "Production" Then
            Frm_Production_Viewer.Barcode = T_Barcode.Text
            Frm_Production_Viewer.Show()
        Else
            Frm_Cart_Diamond_PO.ID = Inv_Id
            Frm_Cart_Diamond_PO.Show()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the selling price into T_Line2 for production items, then recomputes the margin;
    ''' either flag other than "0" suppresses the recalculation.
    ''' </summary>
    Private Sub T_P_Selling_Price_TextChanged(sender As Object, e As EventArgs) Handles T_P_Selling_Price.TextChanged
        If View_Type = "Production" Then
            T_Line2.Text = T_P_Selling_Price.Text
        End If
        If Margin_Text_Change = "0" And Stop_Changes = "0" Then
            Try
                ' A zero cost or price leaves the margin untouched; non-numeric text throws and is
                ' swallowed by the empty Catch.
                If CDbl(T_P_Total_Cost.Text) = 0 Or CDbl(T_P_Selling_Price.Text) = 0 Then Return
                ' The text boxes are divided through VB's string-to-number conversion. Example:
                ' cost 200 and price 300 give 1.5 as a Multiplier, and otherwise ((300 / 200) - 1)
                ' / 0.01 = 50 as a percentage.
                If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                    T_P_Margin_Profit.Text = T_P_Selling_Price.Text / T_P_Total_Cost.Text
                Else
                    T_P_Margin_Profit.Text = ((T_P_Selling_Price.Text / T_P_Total_Cost.Text) - 1) / 0.01
                End If
                ' Rounds to two decimals, so 300 / 175 = 1.714285 is shown as 1.71.
                T_P_Margin_Profit.Text = Math.Round(CDbl(T_P_Margin_Profit.Text), 2)
            Catch ex As Exception
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Moves the selection one row down, tracked by Row_Position, and reloads that row's item
    ''' through DG_CellContentClick.
    ''' </summary>
    Private Sub B_Scroll_Down_Click(sender As Object, e As EventArgs) Handles BP_Scroll_Down.Click
        Try
            ' A scroll past the end throws here and is ignored, so the selection still moves even
            ' when the view cannot scroll.
            Try
                DG.FirstDisplayedScrollingRowIndex = DG.FirstDisplayedScrollingRowIndex + 1
            Catch ex As Exception
            End Try
            DG.Rows(Row_Position).Selected = False
            Row_Position += 1
            DG.Rows(Row_Position).Selected = True
            DG_CellContentClick(Nothing, Nothing)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Mirror of the scroll-down handler; moving above row 0 throws in the outer Try and is
    ''' ignored.
    ''' </summary>
    Private Sub B_Scroll_Up_Click(sender As Object, e As EventArgs) Handles BP_Scroll_Up.Click
        Try
            Try
                DG.FirstDisplayedScrollingRowIndex = DG.FirstDisplayedScrollingRowIndex - 1
            Catch ex As Exception
            End Try
            DG.Rows(Row_Position).Selected = False
            Row_Position -= 1
            DG.Rows(Row_Position).Selected = True
            DG_CellContentClick(Nothing, Nothing)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resolves the chosen supplier name to its ID among suppliers whose delete_flag is '0',
    ''' storing it in S_ID for the delete handler's supplier credit. It opens and closes con
    ''' directly, outside any transaction.
    ''' </summary>
    Private Sub CB_Supplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Supplier.SelectedIndexChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim ds As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            con.Close()
            DG_Temp.DataSource = ds
            S_ID = DG_Temp.Item(0, 0).Value.ToString
        Catch ex As Exception
            ' No matching row or any other error clears both the combo text and S_ID.
            CB_Supplier.Text = ""
            S_ID = ""
        End Try
    End Sub

    Private Sub T_External_URL_TextChanged(sender As Object, e As EventArgs) Handles T_External_URL.TextChanged

    End Sub

    ''' <summary>
    ''' Accepts digits, backspace (8) and a single '.' (46); a second dot or any other key is
    ''' swallowed by setting Handled.
    ''' </summary>
    Private Sub T_Weight_Gold2_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Weight_Gold2.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Weight_Gold2.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same decimal filter as the gold weight box, applied to T_Loss.
    ''' </summary>
    Private Sub T_Loss_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Loss.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Loss.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Label30_Click(sender As Object, e As EventArgs) Handles Label30.Click

    End Sub

    ''' <summary>
    ''' Same decimal filter, applied to T_Loss2.
    ''' </summary>
    Private Sub T_Loss2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Loss2.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Loss2.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Changes to weight, loss or stock type all recompute the total cost through Cal_Total_Cost.
    ''' </summary>
    Private Sub T_Weight_Gold2_TextChanged_1(sender As Object, e As EventArgs) Handles T_Weight_Gold2.TextChanged
        Cal_Total_Cost()
    End Sub

    Private Sub T_Loss_TextChanged(sender As Object, e As EventArgs) Handles T_Loss.TextChanged
        Cal_Total_Cost()
    End Sub

    Private Sub T_Loss2_TextChanged(sender As Object, e As EventArgs) Handles T_Loss2.TextChanged
        Cal_Total_Cost()
    End Sub

    Private Sub CB_Stock_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type.SelectedIndexChanged
        Cal_Total_Cost()

    End Sub

    Private Sub CB_Stock_Type2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type2.SelectedIndexChanged
        Cal_Total_Cost()
    End Sub

    ''' <summary>
    ''' Whole numbers only: digits and backspace pass, and a '.' or '-' is blocked.
    ''' </summary>
    Private Sub T_QTY_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_QTY.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub PB_Shopify_Click(sender As Object, e As EventArgs) Handles PB_Shopify.Click

    End Sub


    ''' <summary>
    ''' Same whole-number filter, so a minus sign cannot be typed and the added quantity cannot be
    ''' entered as negative from the keyboard.
    ''' </summary>
    Private Sub T_Modified_Qty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Modified_Qty.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Changes to any price per carat or carat selection recompute through Cal_Diamonds_Price.
    ''' </summary>
    Private Sub T_MD_Price_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_MD_Price_Carat.TextChanged
        Call Cal_Diamonds_Price()
    End Sub

    Private Sub T_OD_Price_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_OD_Price_Carat.TextChanged
        Call Cal_Diamonds_Price()
    End Sub

    Private Sub T_CS_Price_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_CS_Price_Carat.TextChanged
        Call Cal_Diamonds_Price()
    End Sub

    Private Sub CB_MD_Carat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles T_MD_Carat.SelectedIndexChanged
        Call Cal_Diamonds_Price()
    End Sub

    ''' <summary>
    ''' Adds T_Modified_Qty to the stored quantity and logs an 'Inventory Add' audit row with the
    ''' added amount as Qty and the new total as Stock_Qty. When sync is configured, it also pushes
    ''' that total to Shopify, all in one transaction.
    ''' </summary>
    Private Sub B_Add_QTY_Click(sender As Object, e As EventArgs) Handles B_Add_QTY.Click

        If Inv_Id = "" Then
            LocalizedMsgBox("Item Selection is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        Dim msg, style, title, response
        msg = "Are you sure you want to Add the Modified Qty ?"    ' Define message.
        style = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2    ' Define buttons.
        title = "Confirm Update !"    ' Define title.
        response = LocalizedMsgBox(msg, style, title)

        If response = MsgBoxResult.Yes Then    ' User chose Yes.
            ' An empty barcode exits silently, after the user has already confirmed.
            If T_Barcode.Text = "" Then

                Exit Sub
            End If
            If T_Modified_Qty.Text = "" Then
                LocalizedMsgBox("Modified Qty is mandatory")
                Exit Sub
            End If
            Try
                If con.State = ConnectionState.Closed Then
                    con.Open()
                    transaction = con.BeginTransaction()
                End If
                Transaction_Failed = "0"


                ' The current quantity is read from the database inside the transaction, so the
                ' sum uses the stored value rather than the displayed T_QTY.
                sql = " select   QTY
                            From Inventory 
                         Where Id =@Id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Id", If(Inv_Id, ""))
                adp = New SqlDataAdapter(cmd)
                Dim dst As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dst)

                ' Qty_old is a form field, and the delete handler also logs it as its audit Qty.
                Qty_old = dst.Rows(0)("QTY")

                ' Example: stored 7 plus modified 3 gives "10". Non-numeric text makes CInt throw,
                ' which rolls back the transaction.
                Dim Final_Qty As String = CInt(Qty_old) + CInt(T_Modified_Qty.Text)

                sql = " Update Inventory set  QTY=@QTY  Where Id =@Id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@QTY", Final_Qty)
                cmd.Parameters.AddWithValue("@Id", If(Inv_Id, ""))
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,Warehouse,Employee,Remarks,Barcode, Description, Qty, Entry_Date, Source, Weight_Gold,Weight_Silver,Weight_Platinum,Stock_Qty) values (  @Cost_Price,@Selling_Price,@Warehouse,@Employee,@Remarks,@Barcode,@Description,@Qty,@Entry_Date,'Inventory Add' ,@Weight_Gold,@Weight_Silver,@Weight_Platinum,@Stock_Qty)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Cost_Price", T_P_Total_Cost.Text)
                cmd.Parameters.AddWithValue("@Selling_Price", T_P_Selling_Price.Text)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                ' Qty records the added amount, while Stock_Qty below records the resulting total.
                cmd.Parameters.AddWithValue("@Qty", T_Modified_Qty.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Weight_Gold", If(Equivalent_18K, ""))
                cmd.Parameters.AddWithValue("@Weight_Silver", If(Equivalent_Silver, ""))
                cmd.Parameters.AddWithValue("@Weight_Platinum", If(Equivalent_Platinum, ""))
                cmd.Parameters.AddWithValue("@Stock_Qty", Final_Qty)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                If Frm_Main.Sync_Website_Qty = "1" AndAlso Not (Frm_Main.Website_Integration_URL = "" Or Frm_Main.Website_Integration_key = "" Or Frm_Main.Website_Integration_Secret = "") Then
                    If Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
                        If Not String.IsNullOrEmpty(T_Variant_ID.Text) Then
                            ' Shopify receives the new total, converted back from the Final_Qty
                            ' string.
                            Dim bresult As Boolean = UpdateVariantQuantity(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, T_Variant_ID.Text, CInt(Final_Qty))
                        End If
                    ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then

                    End If
                End If

                transaction.Commit()

            Catch ex As Exception
                If transaction IsNot Nothing AndAlso transaction.Connection IsNot Nothing Then transaction.Rollback()
                If con.State = ConnectionState.Open Then con.Close()
                Transaction_Failed = "1"
                LocalizedMsgBox("Operation Failed.")
            Finally
                If con.State = ConnectionState.Open Then con.Close()
            End Try
            ' Unlike delete, this always reloads the search grid and does not return focus to the
            ' barcode box.
            If Transaction_Failed = "0" Then
                LocalizedMsgBox("Inventory Item updated Successfully", MsgBoxStyle.Information, "")
                Clear_Fields()
                B_Search_Click(Nothing, Nothing)

            End If
        End If
    End Sub

    ''' <summary>
    ''' A change in the other-diamond carat selection recomputes diamond prices as well.
    ''' </summary>
    Private Sub T_OD_Carat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles T_OD_Carat.SelectedIndexChanged
        Call Cal_Diamonds_Price()
    End Sub


End Class
