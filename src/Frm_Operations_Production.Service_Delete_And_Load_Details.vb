' Deletes a service line from a production order and reloads the service and stone grids with
' their totals. A delete first asks for confirmation. Then, in one SQL transaction on the shared
' connection, it may reverse the service cost on the supplier's account or on the linked client's
' account and write a statement entry. After that it soft-deletes the service row, and only if all
' of this succeeds does it reload the services and clear the entry fields. Both loaders filter by
' PO_ID and share the form-level sql, cmd, adp and con fields, opening and closing the connection
' around each query.
Partial Public Class Frm_Operations_Production
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on any cell content click and reads the target row through SelectedRows(0), so at least
    ''' one row must be selected when the user confirms.
    ''' </summary>
    Private Sub DG_Services_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Services.CellContentClick
        Dim msg_display = "Are you sure you want to Delete the Selected Entry ?"
        Dim msg_display_txt = 276
        Dim msg_display_title = "Confirm Delete !"
        Dim result As Object
        ' The message text, a numeric id and a title go to LocalizedMsgBox, and the delete goes
        ' ahead only when the result equals MsgBoxResult.Yes.
        result = LocalizedMsgBox(msg_display, msg_display_txt, msg_display_title)

        If result = MsgBoxResult.Yes Then
            ' S_ID is a form-level field, and the supplier lookups and statement entries below
            ' reuse it.
            S_ID = DG_Services.Item("S_ID", DG_Services.SelectedRows(0).Index).Value.ToString
            ' Total_Cost is kept as text, and the arithmetic below relies on Visual Basic's
            ' implicit string-to-number conversion.
            Dim Total_Cost As String = DG_Services.Item("Total_Cost", DG_Services.SelectedRows(0).Index).Value.ToString
            Try
                transaction = Nothing
                ' Any open connection is closed first so that Open and BeginTransaction always
                ' start on a freshly opened connection.
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                con.Open()
                transaction = con.BeginTransaction
                ' Set to "0" here and to "1" in the Catch, this flag decides after the Try whether
                ' the grid is reloaded.
                Transaction_Failed = "0"
                ' The balance is adjusted only for rows with a supplier and Add_Cost_Supplier "1".
                ' Every other row is just soft-deleted below. Because And is used rather than
                ' AndAlso, both sides are always evaluated.
                If S_ID <> "" And DG_Services.Item("Add_Cost_Supplier", DG_Services.SelectedRows(0).Index).Value.ToString.Trim = "1" Then

                    ' When suppliers are linked to clients, the supplier's client id is looked up.
                    ' Any failure, such as no matching row, falls back to "0", which sends the
                    ' adjustment to the supplier account instead.
                    If Frm_Main.Link_Supplier_Client = "1" Then
                        Try
                            sql = "Select C_ID from Suppliers where ID=@S_ID"
                            cmd = New SqlClient.SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@S_ID", S_ID)
                            adp = New SqlClient.SqlDataAdapter(cmd)
                            Dim dt As New DataTable
                            cmd.Transaction = transaction
                            ' The SELECT is executed here and then run again by Fill, which is
                            ' what loads dt.
                            adp.SelectCommand.ExecuteNonQuery()
                            adp.Fill(dt)
                            Supplier_C_ID_Stones = dt.Rows(0).Item("C_ID").ToString.Trim
                        Catch
                            Supplier_C_ID_Stones = "0"
                        End Try
                    Else
                        Supplier_C_ID_Stones = "0"
                    End If
                    ' A non-zero client id means the reversal goes to the client's balance.
                    ' Otherwise it goes to the supplier's balance in the Else branch.
                    If Supplier_C_ID_Stones <> "0" Then
                        sql = "Select Account_Balance,Account_Balance_Gold from Clients where ID=@C_ID"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@C_ID", Supplier_C_ID_Stones)
                        adp = New SqlClient.SqlDataAdapter(cmd)
                        Dim dt As New DataTable
                        cmd.Transaction = transaction

                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt)
                        Dim balance_before As String = dt.Rows(0).ItemArray(0)
                        Dim balance_before_gold As String = dt.Rows(0).ItemArray(1)

                        Dim balance_before_Grams As String = 0
                        Dim debit As String = Total_Cost
                        ' A quantity other than "", "0" or "1" scales the cost. For example,
                        ' Total_Cost 12.5 with T_Qty "3" gives a debit of 37.5, rounded to 2
                        ' decimals.
                        If T_Qty.Text <> "1" And T_Qty.Text <> "" And T_Qty.Text <> "0" Then
                            debit = Math.Round(debit * T_Qty.Text, 2)
                        End If
                        ' A zero or negative amount skips the balance update and the statement
                        ' entry, but the row is still soft-deleted below.
                        If debit > 0 Then
                            ' The client balance rises by the debit, for example 100 + 37.5 =
                            ' 137.5. The gold balance is carried over unchanged.
                            Dim balance_after As String = CDbl(balance_before) + CDbl(debit)
                            Dim balance_after_gold As String = balance_before_gold
                            sql = " Update Clients set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@C_ID"
                            cmd = New SqlClient.SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@Account_Balance", balance_after)
                            cmd.Parameters.AddWithValue("@Account_Balance_Gold", balance_after_gold)
                            cmd.Parameters.AddWithValue("@C_ID", Supplier_C_ID_Stones)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                            ' Values are matched by position: Debit_Grams gets '0', Credit_Grams
                            ' gets @Balance_Before_Grams (0), and the before and after gram
                            ' columns get the unchanged gold balance. Priority is fixed at '2'.
                            sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,
balance_before,Balance_After,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,C_ID,R_ID,Priority,Remarks) values (@Entry_Date,@Debit,'0',@Balance_Before,
                 @Balance_After,'0',@Balance_Before_Grams,
                 @Balance_Before_Gold,@Balance_After_Gold
                 ,@Reference,@C_ID,@R_ID,'2',@Remarks)"
                            cmd = New SqlClient.SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                            cmd.Parameters.AddWithValue("@Debit", debit)
                            cmd.Parameters.AddWithValue("@Balance_Before", balance_before)
                            cmd.Parameters.AddWithValue("@Balance_After", balance_after)
                            cmd.Parameters.AddWithValue("@Balance_Before_Grams", balance_before_Grams)
                            cmd.Parameters.AddWithValue("@Balance_Before_Gold", balance_before_gold)
                            cmd.Parameters.AddWithValue("@Balance_After_Gold", balance_after_gold)
                            cmd.Parameters.AddWithValue("@Reference", "Delete Service Production" & DG_Services.Item("Service_Type", DG_Services.SelectedRows(0).Index).Value.ToString)
                            ' The client id goes through CInt and back to text. Text that cannot
                            ' be converted raises an error, which rolls back the whole
                            ' transaction.
                            cmd.Parameters.AddWithValue("@C_ID", CStr(CInt(Supplier_C_ID_Stones)))
                            ' The order's barcode text is stored as R_ID, which ties the statement
                            ' entry to this production order.
                            cmd.Parameters.AddWithValue("@R_ID", T_Barcode.Text)
                            cmd.Parameters.AddWithValue("@Remarks", DG_Services.Item("Notes", DG_Services.SelectedRows(0).Index).Value.ToString)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                        End If
                    Else
                        ' Supplier path: the same steps as the client path, but applied to the
                        ' Suppliers table and Supplier_Statement.
                        sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@S_ID"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@S_ID", S_ID)
                        adp = New SqlClient.SqlDataAdapter(cmd)
                        Dim dt As New DataTable
                        cmd.Transaction = transaction

                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt)
                        Dim balance_before As String = dt.Rows(0).ItemArray(0)
                        Dim balance_before_gold As String = dt.Rows(0).ItemArray(1)

                        Dim balance_before_Grams As String = 0
                        Dim credit As String = Total_Cost
                        If T_Qty.Text <> "1" And T_Qty.Text <> "" And T_Qty.Text <> "0" Then
                            credit = Math.Round(credit * T_Qty.Text, 2)
                        End If
                        If credit > 0 Then
                            ' The supplier balance falls by the amount, for example 200 - 37.5 =
                            ' 162.5, and the amount is recorded under Debit_Dollar.
                            Dim balance_after As String = balance_before - credit
                            Dim balance_after_gold As String = balance_before_gold
                            sql = " Update Suppliers set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@S_ID"
                            cmd = New SqlClient.SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@Account_Balance", balance_after)
                            cmd.Parameters.AddWithValue("@Account_Balance_Gold", balance_after_gold)
                            cmd.Parameters.AddWithValue("@S_ID", S_ID)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,S_ID,R_ID,Priority,Remarks) values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before,
                 @Balance_After,'0',@Balance_Before_Grams,
                 @Balance_Before_Gold,@Balance_After_Gold
                 ,@Reference,@S_ID,@R_ID,'2',@Remarks)"
                            cmd = New SqlClient.SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                            cmd.Parameters.AddWithValue("@Debit_Dollar", credit)
                            cmd.Parameters.AddWithValue("@Balance_Before", balance_before)
                            cmd.Parameters.AddWithValue("@Balance_After", balance_after)
                            cmd.Parameters.AddWithValue("@Balance_Before_Grams", balance_before_Grams)
                            cmd.Parameters.AddWithValue("@Balance_Before_Gold", balance_before_gold)
                            cmd.Parameters.AddWithValue("@Balance_After_Gold", balance_after_gold)
                            cmd.Parameters.AddWithValue("@Reference", "Delete Service Production" & DG_Services.Item("Service_Type", DG_Services.SelectedRows(0).Index).Value.ToString)
                            cmd.Parameters.AddWithValue("@S_ID", CStr(CInt(S_ID)))
                            cmd.Parameters.AddWithValue("@R_ID", T_Barcode.Text)
                            cmd.Parameters.AddWithValue("@Remarks", DG_Services.Item("Notes", DG_Services.SelectedRows(0).Index).Value.ToString)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                        End If



                    End If
                End If


                ' The soft delete runs on every confirmed delete, whatever happened above.
                ' Committing after it makes the balance changes, the statement entry and the
                ' delete flag succeed or fail together.
                sql = " Update Production_Service_Details Set delete_flag='1',delete_date=@Delete_Date,
                        delete_user =@Delete_User 
                        where ID= @ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                ' The deleting user is taken from the login form's user box and upper-cased.
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG_Services.Item("ID", DG_Services.SelectedRows(0).Index).Value.ToString)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                transaction.Commit()
            Catch ex As Exception
                ' Rolling back undoes any balance update and statement insert already made in this
                ' transaction.
                If Not transaction Is Nothing Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                Transaction_Failed = "1"
                LocalizedMsgBox("Operation Failed.")
            Finally
                ' The connection is also closed after a successful commit, so the reload below can
                ' open it again.
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try
            ' The grid is reloaded and the fields are cleared only after a committed delete. A
            ' failure leaves the screen as it was.
            If Transaction_Failed = "0" Then
                Load_Details_Services()
                B_Delete_Row.Visible = False
                B_Add.Visible = False
                Clear_Fields()
            End If
        End If
    End Sub

    Private Sub B_Back_Click(sender As Object, e As EventArgs) Handles B_Back.Click
        ' The summary tab is added back before the details tab is removed, so the tab control
        ' always holds one of the two pages, and the summary is then selected.
        TC_Production.Controls.Add(TP_Summary)
        TP_Summary.Show()
        TC_Production.Controls.Remove(TP_Details)
        TC_Production.SelectTab(TP_Summary)
    End Sub


    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click

    End Sub
    ''' <summary>
    ''' An inner join with Suppliers means services whose S_ID has no supplier row are not listed.
    ''' Deleted rows are excluded, and so are gold-flagged rows, where a null Gold_Flag counts as
    ''' not gold.
    ''' </summary>
    Sub Load_Details_Services()
        sql = " Select  ID.ID, ID.Entry_Date,
  Service_Type, S.Name, Stones, Price_Per_Stone,
Total_Cost,Total_Selling, Notes ,Modified_By,ID.S_ID,Add_Cost_Supplier 
From Production_Service_Details ID, Suppliers S  
where PO_Number =@PO_Number 
and ID.Delete_Flag='0' and (Gold_Flag is null or Gold_Flag='0')
and ID.S_ID=S.ID
"
        cmd = New SqlClient.SqlCommand(sql, con)
        ' A null PO_ID becomes an empty string, which matches only rows with an empty PO_Number.
        cmd.Parameters.AddWithValue("@PO_Number", If(PO_ID, ""))
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        ' Open requires the connection to be closed, and the Finally closes it again even when
        ' Fill fails.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG_Services.DataSource = dt
        ' Indexes follow the SELECT order: 0 is ID, 1 is Entry_Date and 10 is S_ID, so the date
        ' and the supplier id are hidden.
        DG_Services.Columns(0).Width = 130
        DG_Services.Columns(1).Visible = False
        DG_Services.Columns(10).Visible = False
        DG_Services.Columns("Add_Cost_Supplier").Visible = False


        T_Total_Service_Cost.Text = "0"
        T_Total_Service_Selling.Text = "0"
        ' Totals are summed row by row with 2-decimal rounding, for example 10.25 + 4.5 = 14.75. A
        ' row whose cost or selling price cannot convert, such as a null, stops the loop silently
        ' and leaves the totals reached so far.
        Try 'total cost
            If dt.Rows.Count > 0 Then
                Dim nn = 0
                Do Until nn = dt.Rows.Count
                    T_Total_Service_Cost.Text = Math.Round(CDbl(T_Total_Service_Cost.Text) + CDbl(dt.Rows(nn).Item("Total_Cost")), 2)
                    T_Total_Service_Selling.Text = Math.Round(CDbl(T_Total_Service_Selling.Text) + CDbl(dt.Rows(nn).Item("Total_Selling")), 2)
                    nn = nn + 1
                Loop
            End If


        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The supplier name comes from a subquery, so, unlike the service list, stones without a
    ''' matching supplier are still listed, with an empty Name.
    ''' </summary>
    Sub Load_Details_Stones()
        sql = " Select ID,Entry_Date,Import_Barcode, Barcode, Description, Appraisal_Details, Carat, Cut,
Clarity, Color, Stones, Stone_Type, Dimensions, Certificate_Number, Purchase_Carat,
Total_Cost, Selling_Carat, 
                  Total_Selling, Approximate_Weight, Import_Flag, 
Appraisal_Remarks,Add_Cost_Supplier,S_ID , (Select Name from Suppliers Where Suppliers.ID=Production_Stone_Details.S_ID) as [Name]
From Production_Stone_Details Where PO_Number = @PO_Number and delete_Flag='0' 

"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_Number", If(PO_ID, ""))
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Stones.DataSource = dt
        ' Hidden by index in SELECT order: 1 Entry_Date, 4 Description, 5 Appraisal_Details, 6
        ' Carat, 17 Total_Selling, 18 Approximate_Weight and 21 Add_Cost_Supplier. S_ID is hidden
        ' by name.
        DG_Stones.Columns(0).Width = 130
        DG_Stones.Columns(1).Visible = False
        DG_Stones.Columns(6).Visible = False
        DG_Stones.Columns(4).Visible = False
        DG_Stones.Columns(5).Visible = False
        DG_Stones.Columns(18).Visible = False
        DG_Stones.Columns(17).Visible = False
        DG_Stones.Columns(21).Visible = False
        DG_Stones.Columns("Add_Cost_Supplier").Visible = False
        DG_Stones.Columns("S_ID").Visible = False


        ' The totals are computed in SQL and include only rows with a non-empty Carat, so a stone
        ' with a blank carat adds nothing, not even to cost. Carat or Stones values that are not
        ' numeric count as 0.
        sql = " Select sum(Total_Cost),sum(Total_Selling),SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END),SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END)
                            from Production_Stone_Details
                            where Delete_Flag='0' and PO_Number =@PO_Number and Carat <>'' and Carat is not null
                            "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_Number", If(PO_ID, ""))
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        ' With no matching rows, SUM returns NULL. Assigning that to Text fails, so each total
        ' falls back to "0" on its own.
        Try
            T_TOTAL_STONES_COST.Text = dt2.Rows(0).ItemArray(0)
        Catch
            T_TOTAL_STONES_COST.Text = "0"
        End Try
        Try
            T_TOTAL_STONES_SELLING.Text = dt2.Rows(0).ItemArray(1)
        Catch
            T_TOTAL_STONES_SELLING.Text = "0"
        End Try
        Try
            T_TOTAL_CARATS.Text = dt2.Rows(0).ItemArray(2)
        Catch
            T_TOTAL_CARATS.Text = "0"
        End Try
        Try
            T_Total_Stones.Text = dt2.Rows(0).ItemArray(3)
        Catch
            T_Total_Stones.Text = "0"
        End Try
    End Sub

    Private Sub BP_Capture_Tec_Image_Click(sender As Object, e As EventArgs) Handles BP_Capture_Tec_Image.Click
        ' Receiver is set before Show, so the capture form has it when it opens.
        Frm_Capture_Image.Receiver = "Production Order New"
        Frm_Capture_Image.Show()
    End Sub

End Class
