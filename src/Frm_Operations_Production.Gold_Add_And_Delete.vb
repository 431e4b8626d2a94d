' Records and reverses gold, silver or platinum service lines on a production order, keeping the
' supplier's dollar and gram balances and the source inventory in step. B_ADD_GOLD_Click validates
' the form and opens a fresh transaction on the shared connection. It may credit the supplier with
' a computed cost plus a statement row, then inserts the Production_Service_Details row and reads
' back the supplier and gold flags for BARCODE. Delete_Gold_Item starts from the selected DG_Gold
' row: it recomputes the amounts, takes the cost back from the supplier if that row added it, and
' returns an imported piece to inventory with an audit entry. Both methods share con, transaction,
' cmd, adp, sql and S_ID, and set Transaction_Failed to "0" or "1" so the outcome can be checked
' afterwards.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Production
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the add button: every database write after validation happens in one transaction,
    ''' and the form is refreshed only when that transaction commits.
    ''' </summary>
    Public Sub B_ADD_GOLD_Click(sender As Object, e As EventArgs) Handles B_ADD_GOLD.Click

        ' Only the weight is required; the other numeric inputs are defaulted below so the later
        ' CDbl calls do not fail on blank text.
        If T_Weight_Gold.Text = "" Then
            LocalizedMsgBox("Gold Weight is mandatory")
            Exit Sub
        End If
        ' A line counts as not imported when Imported_Barcode is empty or "0"; imported lines
        ' never change a supplier balance here.
        Dim Not_Imported As Boolean = (Imported_Barcode = "" Or Imported_Barcode = "0")
        ' A supplier is needed only when the cost is charged to a supplier and the line is not
        ' imported.
        If S_ID = "" And CB_G_Add_Cost.Checked = True And Not_Imported Then
            LocalizedMsgBox("Supplier is mandatory")
            Exit Sub
        End If
        ' The defaults are written back into the text boxes, so the inserted row also stores "0"
        ' instead of a blank.
        If T_Labor_Gram.Text = "" Then
            T_Labor_Gram.Text = "0"
        End If
        If T_Labor_FIXED.Text = "" Then
            T_Labor_FIXED.Text = "0"
        End If
        If T_Loss_Percentage.Text = "" Then
            T_Loss_Percentage.Text = "0"
        End If

        Try

            ' Resetting transaction first means that if Open or BeginTransaction throws, the Catch
            ' does not roll back a transaction left over from an earlier call.
            transaction = Nothing
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            transaction = con.BeginTransaction()
            ' Cleared before any work; the Catch sets it to "1", and the refresh at the end of
            ' this method runs only while it is still "0".
            Transaction_Failed = "0"

            'update supplier account , and insert statement 
            If Not_Imported And CB_G_Add_Cost.Checked Then

                ' get supplier old balance
                sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                adp = New SqlDataAdapter(cmd)
                Dim dt_Supplier_Balance As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Supplier_Balance)
                ' Rows(0) throws when no supplier has this ID, which sends control to the Catch
                ' and rolls everything back.
                Dim Old_Balance As String = dt_Supplier_Balance.Rows(0).ItemArray(0)
                Dim Old_Balance_Gold As String = dt_Supplier_Balance.Rows(0).ItemArray(1)

                'calcuulate 
                Dim New_Balance, New_Balance_Gold As String
                ' Both totals start at "0", so a stock type other than a karat, Silver or Platinum
                ' is charged for labor only.
                Dim Debit_Grams As String = "0"
                Dim Debit_Dollar As String = "0"

                'calculate add cost for supplier 
                If CB_Stock_Type.Text.Contains("K") Then
                    ' Strips the K, so a type such as "18K" becomes the karat number 18.
                    Dim Karat As String = CB_Stock_Type.Text.Replace("K", "").Trim
                    ' Any conversion failure here, such as a karat text that is not a
                    ' number or a non-numeric loss, is raised so the outer Catch rolls back
                    ' the whole add. Example: a 10 g 18K line gives 10 * 18 * 1000
                    ' / 24 / Main_Gold_Fund_Type, which is 7500 / Main_Gold_Fund_Type grams; a
                    ' loss of 5 then multiplies that by 1.05.
                    Debit_Grams = T_Weight_Gold.Text * (CInt(Karat) * 1000 / 24 / Frm_Main.Main_Gold_Fund_Type)
                    Debit_Grams = CDbl(Debit_Grams) + (CDbl(Debit_Grams) * 0.01 * (T_Loss_Percentage.Text))
                ElseIf CB_Stock_Type.Text = "Silver" Then

                    ' Silver is charged in dollars only: the weight plus its loss, priced at
                    ' Silver_925_Buying. Example: 10 g with a loss of 5 prices 10.5 g.
                    Dim New_Weight As String = T_Weight_Gold.Text + (T_Weight_Gold.Text * 0.01 * (T_Loss_Percentage.Text))
                    Debit_Dollar = (CDbl(New_Weight) * Frm_Main.Silver_925_Buying)

                    Debit_Grams = 0
                ElseIf CB_Stock_Type.Text = "Platinum" Then
                    ' Platinum follows the silver rule, priced at Platinum_Buying, and its gram
                    ' debit stays 0.
                    Dim New_Weight As String = T_Weight_Gold.Text + (T_Weight_Gold.Text * 0.01 * (T_Loss_Percentage.Text))

                    Debit_Dollar = (CDbl(New_Weight) * Frm_Main.Platinum_Buying)

                    Debit_Grams = 0

                End If

                ' Labor is added for every stock type and uses the weight without loss. Example:
                ' 10 g at 2 per gram plus 5 fixed adds 25.
                Debit_Dollar = (CDbl(Debit_Dollar)) + (CDbl(T_Labor_FIXED.Text) + (CDbl(T_Labor_Gram.Text)) * CDbl(T_Weight_Gold.Text))

                ' A quantity of 2 or more scales both totals and rounds them to 2 decimals, so 25
                ' with Qty 3 becomes 75; a blank, "0" or "1" leaves them unscaled and unrounded.
                If T_Qty.Text <> "1" And T_Qty.Text <> "" And T_Qty.Text <> "0" Then
                    Debit_Dollar = Math.Round(CDbl(Debit_Dollar) * CDbl(T_Qty.Text), 2)

                    Debit_Grams = Math.Round(CDbl(Debit_Grams) * CDbl(T_Qty.Text), 2)

                End If

                ' When both totals are zero or below, the supplier is left untouched and no
                ' statement row is written.
                If CDbl(Debit_Dollar) > 0 Or CDbl(Debit_Grams) > 0 Then
                    ' The new balances are old plus cost in each currency, and they are sent to
                    ' the database as text through NVarChar parameters.
                    New_Balance = (CDbl(Old_Balance) + CDbl(Debit_Dollar))
                    New_Balance_Gold = (CDbl(Old_Balance_Gold) + CDbl(Debit_Grams))
                    'Update Account Balance
                    sql = " Update Suppliers set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = New_Balance
                    cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = New_Balance_Gold
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    'add row in supplier statement with customer id or supplier id
                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,S_ID,R_ID,Priority,Remarks) values (@Entry_Date,'0',@Credit_Dollar,@Balance_Before_Dollar,
                 @Balance_After_Dollar,'0',@Credit_Grams,
                 @Balance_Before_Grams,@Balance_After_Grams
                 ,'Add Gold Production',@S_ID,@R_ID,'2','')"
                    ' The computed amounts go into the Credit columns, with both Debit columns
                    ' fixed at '0'. The row uses the reference 'Add Gold Production' and priority
                    ' '2'.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
                    cmd.Parameters.Add("@Credit_Dollar", SqlDbType.NVarChar).Value = Debit_Dollar
                    cmd.Parameters.Add("@Balance_Before_Dollar", SqlDbType.NVarChar).Value = Old_Balance
                    cmd.Parameters.Add("@Balance_After_Dollar", SqlDbType.NVarChar).Value = New_Balance
                    cmd.Parameters.Add("@Credit_Grams", SqlDbType.NVarChar).Value = Debit_Grams
                    cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Old_Balance_Gold
                    cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = New_Balance_Gold
                    ' CInt normalises the ID text, for example "007" becomes "7"; an ID that is
                    ' not numeric throws and rolls back the add.
                    cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = CStr(CInt(S_ID))
                    ' The statement row is linked to the current BARCODE, or to an empty string
                    ' when BARCODE is Nothing.
                    cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = If(BARCODE, "")
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If

            ElseIf Imported_Barcode <> "" Then


            End If

            ' An empty import marker is stored as "0", the value Delete_Gold_Item checks to decide
            ' whether stock goes back. This also changes the shared field for later calls.
            If Imported_Barcode = "" Then
                Imported_Barcode = "0"
            End If


            'add Gold Service
            sql = " Insert into  Production_Service_Details (PO_Number, Entry_Date, Modified_By,
 Barcode, Description,
 S_ID,
Weight, Stock_Type, Labor_Gram, Labor_Fixed, Loss, Gold_Flag, Imported_Barcode,Notes
, Delete_Flag,Add_Cost_Supplier )
                    Values (@PO_Number, @Entry_Date, @Modified_By,
 @Barcode, @Description,
 @S_ID,@Weight, @Stock_Type, @Labor_Gram, @Labor_Fixed, @Loss, @Gold_Flag, @Imported_Barcode
,@Notes, @Delete_Flag,@Add_Cost_Supplier )
    
                "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@PO_Number", SqlDbType.NVarChar).Value = PO_ID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text
            cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_Weight_Gold.Text
            cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = CB_Stock_Type.Text
            cmd.Parameters.Add("@Labor_Gram", SqlDbType.NVarChar).Value = T_Labor_Gram.Text
            cmd.Parameters.Add("@Labor_Fixed", SqlDbType.NVarChar).Value = T_Labor_FIXED.Text
            cmd.Parameters.Add("@Loss", SqlDbType.NVarChar).Value = T_Loss_Percentage.Text
            cmd.Parameters.Add("@Gold_Flag", SqlDbType.NVarChar).Value = "1"
            cmd.Parameters.Add("@Imported_Barcode", SqlDbType.NVarChar).Value = Imported_Barcode
            cmd.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = T_Notes_Gold.Text
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"


            ' Add_Cost_Supplier is "1" only when the supplier was charged above, and
            ' Delete_Gold_Item reverses a cost only for rows with that flag. Otherwise S_ID is
            ' stored as "0" when no supplier is chosen.
            If CB_G_Add_Cost.Checked = True And Not_Imported Then
                cmd.Parameters.Add("@Add_Cost_Supplier", SqlDbType.NVarChar).Value = "1"
                cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
            Else
                cmd.Parameters.Add("@Add_Cost_Supplier", SqlDbType.NVarChar).Value = "0"
                If S_ID <> "" Then
                    cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
                Else
                    cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = "0"
                End If

            End If

            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            'check if there is another gold operation in the same trans ID
            sql = "Select S_ID from Inventory_Service_Details where Barcode=@Barcode and S_ID<>0 and delete_flag=0"
            ' Looks up the first live service line for BARCODE that has a supplier. Added_S_ID is
            ' set only when such a row exists, so it otherwise keeps its previous value.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = If(BARCODE, "")
            adp = New SqlDataAdapter(cmd)
            Dim dt_Select_Gold_Flag As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Select_Gold_Flag)
            If dt_Select_Gold_Flag.Rows.Count > 0 Then
                Added_S_ID = dt_Select_Gold_Flag.Rows(0).ItemArray(0)
            End If

            ' Likewise sets Added_Import_Flag to the trimmed Gold_Flag only when a live gold line
            ' exists for BARCODE.
            sql = "Select Gold_Flag from Inventory_Service_Details where Barcode=@Barcode and Gold_Flag=1 and delete_flag=0"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = If(BARCODE, "")
            adp = New SqlDataAdapter(cmd)
            Dim dt_Select_Import_Flag As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Select_Import_Flag)
            If dt_Select_Import_Flag.Rows.Count > 0 Then
                Added_Import_Flag = dt_Select_Import_Flag.Rows(0).ItemArray(0).trim
            End If


            ' Commits the supplier update, statement row and service row together, only after all
            ' of them have succeeded.
            transaction.Commit()

        Catch ex As Exception
            ' Any failure in the block undoes every write in the transaction; the connection is
            ' also closed in Finally.
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"
            LocalizedMsgBox("Operation Failed.")

        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try

        ' Reloads the details and clears the inputs only after a commit, so a failed add leaves
        ' the user's entries in place.
        If Transaction_Failed = "0" Then
            Load_Details()
            Clear_Fields()
        End If
    End Sub

    ''' <summary>
    ''' Reverses the line selected in DG_Gold and needs a selected row. The amount calculations run
    ''' before the Try, so a conversion error there is not handled by this method's Catch.
    ''' </summary>
    Public Sub Delete_Gold_Item()

        ' Replaces the shared S_ID with the supplier stored on the selected row.
        S_ID = DG_Gold.Item("S_ID", DG_Gold.SelectedRows(0).Index).Value.ToString

        Dim Amount_Dollar As String = "0"
        Dim Amount_Grams As String = "0"

        If (DG_Gold.Item("Stock_Type", DG_Gold.SelectedRows(0).Index).Value.ToString).Contains("K") Then
            Dim New_Weight As String = (DG_Gold.Item("Weight", DG_Gold.SelectedRows(0).Index).Value.ToString)
            ' Recomputed from the grid row, not read back from the statement entry. Example: 10 g
            ' of 18K is 10 * (1000 * 18 / 24) / Main_Gold_Fund_Type = 7500 / Main_Gold_Fund_Type
            ' grams, and a loss of 5 multiplies that by 1.05.
            New_Weight = (CDbl(New_Weight) * (1000 * CDbl(DG_Gold.Item("Stock_Type", DG_Gold.SelectedRows(0).Index).Value.ToString().Replace("K", "")) / 24) / Frm_Main.Main_Gold_Fund_Type)
            New_Weight = CDbl(New_Weight) + (CDbl(New_Weight) * 0.01 * CDbl(DG_Gold.Item("Loss", DG_Gold.SelectedRows(0).Index).Value.ToString))

            Amount_Grams = New_Weight
            ' For karat stock the dollar amount is labor only: weight times Labor_Gram plus
            ' Labor_Fixed, so 10 g at 2 per gram plus 5 gives 25. No quantity factor is applied
            ' here.
            Amount_Dollar = (CDbl(DG_Gold.Item("Weight", DG_Gold.SelectedRows(0).Index).Value.ToString) * CDbl(DG_Gold.Item("Labor_Gram", DG_Gold.SelectedRows(0).Index).Value.ToString) + CDbl(DG_Gold.Item("Labor_Fixed", DG_Gold.SelectedRows(0).Index).Value.ToString))
        ElseIf DG_Gold.Item("Stock_Type", DG_Gold.SelectedRows(0).Index).Value.ToString = "Silver" Then
            Dim New_Weight As String = (DG_Gold.Item("Weight", DG_Gold.SelectedRows(0).Index).Value.ToString)
            New_Weight = CDbl(New_Weight) + (CDbl(New_Weight) * 0.01 * CDbl(DG_Gold.Item("Loss", DG_Gold.SelectedRows(0).Index).Value.ToString))

            Amount_Grams = "0"
            ' Silver gives back the weight plus loss at Silver_925_Buying, plus labor, and 0
            ' grams; this matches the add formula for a quantity of 1.
            Amount_Dollar = (CDbl(New_Weight) * CDbl(Frm_Main.Silver_925_Buying)) + CDbl(DG_Gold.Item("Weight", DG_Gold.SelectedRows(0).Index).Value.ToString) * CDbl(DG_Gold.Item("Labor_Gram", DG_Gold.SelectedRows(0).Index).Value.ToString) + CDbl(DG_Gold.Item("Labor_Fixed", DG_Gold.SelectedRows(0).Index).Value.ToString)
        ElseIf DG_Gold.Item("Stock_Type", DG_Gold.SelectedRows(0).Index).Value.ToString = "Platinum" Then
            Dim New_Weight As String = (DG_Gold.Item("Weight", DG_Gold.SelectedRows(0).Index).Value.ToString)
            New_Weight = CDbl(New_Weight) + (CDbl(New_Weight) * 0.01 * CDbl(DG_Gold.Item("Loss", DG_Gold.SelectedRows(0).Index).Value.ToString))

            Amount_Grams = "0"
            ' Platinum mirrors silver, priced at Platinum_Buying.
            Amount_Dollar = (CDbl(New_Weight) * CDbl(Frm_Main.Platinum_Buying)) + CDbl(DG_Gold.Item("Weight", DG_Gold.SelectedRows(0).Index).Value.ToString) * CDbl(DG_Gold.Item("Labor_Gram", DG_Gold.SelectedRows(0).Index).Value.ToString) + CDbl(DG_Gold.Item("Labor_Fixed", DG_Gold.SelectedRows(0).Index).Value.ToString)

        End If

        Try
            ' A new transaction is started only when the connection is closed; if it is already
            ' open, the current transaction variable is used as it is.
            If con.State = ConnectionState.Closed Then
                transaction = Nothing
                con.Open()
                transaction = con.BeginTransaction()
            End If
            Transaction_Failed = "0"

            ' Only rows that charged a supplier, with a real S_ID and Add_Cost_Supplier of "1",
            ' have their cost taken back.
            If S_ID <> "" And S_ID <> "0" And DG_Gold.Item("Add_Cost_Supplier", DG_Gold.SelectedRows(0).Index).Value.ToString.Trim = "1" Then

                ' get supplier old balance
                sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                adp = New SqlDataAdapter(cmd)
                Dim dt_Supplier_Balance As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Supplier_Balance)
                Dim Old_Balance As String = dt_Supplier_Balance.Rows(0).ItemArray(0)
                Dim Old_Balance_Gold As String = dt_Supplier_Balance.Rows(0).ItemArray(1)

                If CDbl(Amount_Dollar) > 0 Or CDbl(Amount_Grams) > 0 Then
                    ' Subtracts the recomputed amounts from both balances, the opposite of the
                    ' add.
                    Dim New_Balance As String = (CDbl(Old_Balance) - CDbl(Amount_Dollar))
                    Dim New_Balance_Gold As String = (CDbl(Old_Balance_Gold) - CDbl(Amount_Grams))

                    'Update Account Balance
                    sql = " Update Suppliers set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = New_Balance
                    cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = New_Balance_Gold
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    'add row in supplier statement with customer id or supplier id
                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,S_ID,R_ID,Priority,Remarks) values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,
                 @Balance_After_Dollar,@Credit_Grams,'0',
                 @Balance_Before_Grams,@Balance_After_Grams
                 ,'Delete Service Gold Production',@S_ID,@R_ID,'2',@Remarks)"
                    ' By column order, the dollar amount lands in Debit_Dollar and the
                    ' @Credit_Grams value in Debit_Grams, with both credit columns '0', the mirror
                    ' of the add entry. Remarks come from the row's Notes.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
                    cmd.Parameters.Add("@Debit_Dollar", SqlDbType.NVarChar).Value = Amount_Dollar
                    cmd.Parameters.Add("@Balance_Before_Dollar", SqlDbType.NVarChar).Value = Old_Balance
                    cmd.Parameters.Add("@Balance_After_Dollar", SqlDbType.NVarChar).Value = New_Balance
                    cmd.Parameters.Add("@Credit_Grams", SqlDbType.NVarChar).Value = Amount_Grams
                    cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Old_Balance_Gold
                    cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = New_Balance_Gold
                    cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = CStr(CInt(S_ID))
                    cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = If(BARCODE, "")
                    cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = DG_Gold.Item("Notes", DG_Gold.SelectedRows(0).Index).Value.ToString
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If

            End If


            ' A row whose Imported_Barcode is not "0" came from inventory, so one piece and its
            ' weight are returned to stock.
            If DG_Gold.Item("Imported_Barcode", DG_Gold.SelectedRows(0).Index).Value.ToString.Trim <> "0" Then
                'add  return to inventory : grams and quantity 
                Dim New_Weight_G As String = (DG_Gold.Item("Weight", DG_Gold.SelectedRows(0).Index).Value.ToString)
                Dim Barcodex As String = DG_Gold.Item("Imported_Barcode", DG_Gold.SelectedRows(0).Index).Value.ToString
                Dim warehouse As String = CB_Warehouse.Text
                ' The production barcode is used only in the audit Source text.
                Dim PR_Barcode As String = T_Barcode.Text
                sql = " select   QTY,G_Weight_Gold
                            From Inventory 
                         Where Barcode =@Barcode and warehouse=@Warehouse and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcodex
                cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = warehouse
                adp = New SqlDataAdapter(cmd)
                Dim dtinventory As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dtinventory)
                ' Rows(0) needs a live inventory row for this barcode in the warehouse chosen in
                ' CB_Warehouse, otherwise it throws and rolls back. Example: quantity 4 and weight
                ' 50 become 5 and 60 for a 10 g row; the weight is without loss.
                Dim old_Qty As String = (dtinventory.Rows(0)("QTY"))
                Dim old_weight As String = (dtinventory.Rows(0)("G_Weight_Gold"))
                Dim new_Qty As String = CInt(old_Qty) + CInt("1")
                Dim new_weight As String = CDbl(old_weight) + CDbl(New_Weight_G)


                sql = " Update Inventory set  QTY=@QTY,G_Weight_Gold=@G_Weight_Gold 
                Where Barcode =@Barcode and warehouse=@Warehouse and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@QTY", SqlDbType.NVarChar).Value = new_Qty
                cmd.Parameters.Add("@G_Weight_Gold", SqlDbType.NVarChar).Value = new_weight
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcodex
                cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = warehouse
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                'insert audit : gold
                sql = "Insert into inventory_Audit_log (Client,Warehouse,Employee,Remarks,Barcode, Description, Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  '', @Warehouse,@Employee,@Remarks,@Barcode,N' ','1',
                @G_Weight_Gold,@Entry_Date,@Source,@Weight_Gold,@Stock_Qty )"
                ' The audit row records one piece with its returned weight, and it stores the new
                ' stock totals in Weight_Gold and Stock_Qty.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = warehouse
                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = DG_Gold.Item("Notes", DG_Gold.SelectedRows(0).Index).Value.ToString.Trim
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcodex
                cmd.Parameters.Add("@G_Weight_Gold", SqlDbType.NVarChar).Value = New_Weight_G
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
                cmd.Parameters.Add("@Source", SqlDbType.NVarChar).Value = "Return Import from Production " & PR_Barcode
                cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = new_weight
                cmd.Parameters.Add("@Stock_Qty", SqlDbType.NVarChar).Value = new_Qty
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

            End If
            ' Commits the supplier reversal and the inventory return together.
            transaction.Commit()

        Catch ex As Exception
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then con.Close()
            ' Marks the failure for the caller; unlike the add, this method does not reload or
            ' clear the form itself.
            Transaction_Failed = "1"
            LocalizedMsgBox("Operation Failed.")

        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try

    End Sub
End Class
