' Records the gold, silver and platinum lines attached to one stone-details record (Inv_ST_MID)
' and keeps supplier balances, supplier statements and returned stock in step with them. Adding a
' line can credit the chosen supplier in dollars and grams and then insert an
' Inventory_Service_Details row, all in one transaction. Deleting a line first reverses that
' credit and returns any imported stock, once per parent quantity unit, and then soft-deletes the
' row. Load_Details refreshes the grid and the summed totals after each change. When the form
' closes, Close_Form_Check pushes those totals back to the parent form named by Receiver.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Operations_PO_Diamond_Gold_Details

    ''' <summary>
    ''' Shared command state: each database method reuses these fields, so a method must finish with
    ''' its command before the next one rebuilds them.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Public fields let the parent form and popups exchange data with this form; Barcode,
    ''' Description, S_ID, Inv_ST_MID and Receiver are read when rows are written, and Added_S_ID
    ''' and Added_Import_Flag are filled after a successful add.
    ''' </summary>
    Public Supplier_C_ID As String
    Public Description As String
    Public Barcode As String

    Public Sell_Stone_Per_Piece As String
    Public Inventory_ID As String
    Public Warehouse As String
    Public Added_S_ID As String
    Public Added_Import_Flag As String
    Dim Check_Stop_Price_Carat_Cost As Integer = 1
    Dim Check_Stop_Price_Carat_Selling As Integer = 1
    Dim CalDiscount As Integer = 0
    Dim SellingDiscount As Integer = 0
    Dim Imported_Carat As String
    Dim Imported_Stone_Count As String

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles BP_loup.Click
        ' A fixed Receiver tag is set on the shared lookup form before it is shown.
        Frm_LookUp.Receiver = "Diamond PO Stone Details Gold"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' One transaction field is shared by the add, reversal and soft-delete paths.
    ''' Transaction_Failed holds "0" or "1" and is read after each Try block to decide whether
    ''' follow-up steps run.
    ''' </summary>
    Dim transaction As SqlTransaction = Nothing
    Dim Transaction_Failed As String = "0"

    Public Stock_Description As String
    Public External_Ref_Number As String
    Public Imported_Barcode As String
    Public S_ID As String
    Public Receiver As String
    Public Inv_ST_MID As String
    Public Import_Barcode As String
    Public Import_Carat_Flag As String
    Public Pruchase_Price_Carat_After_Discount As String
    Public Selling_Price_Carat_After_Discount As String
    ''' <summary>
    ''' Validates the entry, then, inside one transaction, optionally credits the supplier and
    ''' writes the service-detail row; the grid is reloaded and the inputs are cleared only when
    ''' every step commits.
    ''' </summary>
    Sub B_ADD_GOLD_Click(sender As Object, e As EventArgs) Handles B_ADD_GOLD.Click

        If T_Weight_Gold.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Gold Weight is mandatory")
            Exit Sub
        End If

        ' A supplier is only required when the cost is to be added to a supplier and the line is
        ' not imported stock; imported lines carry no supplier credit.
        If S_ID = "" And CB_G_Add_Cost.Checked And Imported_Barcode = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory")
            Exit Sub
        End If


        ' Blank labor and loss fields become "0" so the later implicit numeric conversions and the
        ' stored row get a number instead of an empty string.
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

            ' Closing an already open connection first means the transaction always starts on a
            ' freshly opened connection.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            con.Open()
            transaction = con.BeginTransaction()
            Transaction_Failed = "0"


            ' The supplier credit is posted only for manually entered lines with the cost box
            ' checked, which matches the Add_Cost_Supplier flag written below.
            If Imported_Barcode = "" And CB_G_Add_Cost.Checked = True Then

                sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = If(S_ID, "")
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt_Sup As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Sup)
                ' Rows(0) requires the supplier ID to exist; if no row comes back, the exception
                ' rolls back the transaction and shows "Operation Failed.".
                Dim Account_Balance As String = dt_Sup.Rows(0).ItemArray(0)
                Dim Account_Balance_Gold As String = dt_Sup.Rows(0).ItemArray(1)

                Dim Account_Balance_After As String
                Dim Account_Balance_Gold_After As String
                Dim Added_Dollar_Amount As String = "0"
                Dim Added_Gold_Amount As String = "0"
                ' For a karat type such as "18K", the grams credited are weight * karat * 1000 /
                ' 24 / Frm_Main.Main_Gold_Fund_Type, plus the loss percentage. For example, weight
                ' 10 at 18K gives 7500 divided by that divisor, and a 5% loss multiplies the
                ' result by 1.05.
                If CB_Stock_Type.Text.Contains("K") Then
                    Dim Carat_Value As String
                    Carat_Value = CB_Stock_Type.Text.Replace("K", "").Trim
                    Try
                        Added_Gold_Amount = T_Weight_Gold.Text * (CInt(Carat_Value) * 1000 / 24 / Frm_Main.Main_Gold_Fund_Type)


                        'Adding Loss 
                        Added_Gold_Amount = Added_Gold_Amount + (Added_Gold_Amount * 0.01 * T_Loss_Percentage.Text)

                    Catch
                        ' A karat text that does not convert to a number, or a non-numeric weight
                        ' or loss, drops the gram credit to 0 instead of failing the whole add.
                        Added_Gold_Amount = "0"

                    End Try
                ElseIf CB_Stock_Type.Text = "Silver" Then
                    ' Silver and platinum carry no gram credit; the weight including loss is
                    ' priced at the buying rate held on Frm_Main, so weight 10 with loss 10%
                    ' prices 11 units.
                    Dim Gold_WT As String = T_Weight_Gold.Text + (T_Weight_Gold.Text * 0.01 * T_Loss_Percentage.Text)
                    Added_Dollar_Amount = Gold_WT * Frm_Main.Silver_925_Buying
                    Added_Gold_Amount = 0

                ElseIf CB_Stock_Type.Text = "Platinum" Then
                    Dim Gold_WT As String = T_Weight_Gold.Text + (T_Weight_Gold.Text * 0.01 * T_Loss_Percentage.Text)
                    Added_Dollar_Amount = Gold_WT * Frm_Main.Platinum_Buying
                    Added_Gold_Amount = 0
                End If
                ' Labor is added to the dollar amount for every type: the fixed labor plus labor
                ' per gram times weight. For example, fixed 5, per gram 2 and weight 10 add 25.
                Added_Dollar_Amount = Added_Dollar_Amount + (T_Labor_FIXED.Text + (T_Labor_Gram.Text * T_Weight_Gold.Text))


                ' The amounts computed above are per unit; when the parent quantity is more than
                ' 1, both are multiplied by it and rounded to 2 places. For example, quantity 3
                ' turns 25 dollars into 75. The delete path undoes this by repeating the per-unit
                ' reversal once per unit.
                If Receiver = "Diamond PO" Then
                    If Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "1" And Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "" And Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "0" Then

                        Added_Dollar_Amount = Math.Round(Added_Dollar_Amount * Frm_Operations_PO_Diamond_Item.T_Qty.Text, 2)
                        Added_Gold_Amount = Math.Round(Added_Gold_Amount * Frm_Operations_PO_Diamond_Item.T_Qty.Text, 2)
                    End If
                ElseIf Receiver = "Maintenance" Then

                    If Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "1" And Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "" And Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "0" Then

                        Added_Dollar_Amount = Math.Round(Added_Dollar_Amount * Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text, 2)
                        Added_Gold_Amount = Math.Round(Added_Gold_Amount * Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text, 2)

                    End If
                End If


                ' Nothing is posted to the supplier when both amounts are zero or less, so a
                ' zero-cost line leaves no statement entry.
                If Added_Dollar_Amount > 0 Or Added_Gold_Amount > 0 Then
                    ' The new balances are computed from the values read inside the same
                    ' transaction, and both the before and after figures are kept for the
                    ' statement row.
                    Account_Balance_After = CDbl(Account_Balance) + CDbl(Added_Dollar_Amount)
                    Account_Balance_Gold_After = CDbl(Account_Balance_Gold) + CDbl(Added_Gold_Amount)

                    sql = " Update Suppliers set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Account_Balance_After
                    cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = Account_Balance_Gold_After
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = If(S_ID, "")
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    ' The statement row records the add as credits, with the debit columns fixed
                    ' at '0', the reference 'Add Gold', priority '2', and the parent Barcode as
                    ' R_ID.
                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,S_ID,R_ID,Priority,Remarks) values (@Entry_date,'0',@Credit_Dollar,@balance_before_Dollar,
                 @Balance_After_Dollar,'0',@Credit_Grams,
                 @balance_before_Grams,@balance_after_Grams
                 ,'Add Gold',@S_ID,@R_ID,'2','')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Credit_Dollar", SqlDbType.NVarChar).Value = Added_Dollar_Amount
                    cmd.Parameters.Add("@balance_before_Dollar", SqlDbType.NVarChar).Value = Account_Balance
                    cmd.Parameters.Add("@Balance_After_Dollar", SqlDbType.NVarChar).Value = Account_Balance_After
                    cmd.Parameters.Add("@Credit_Grams", SqlDbType.NVarChar).Value = Added_Gold_Amount
                    cmd.Parameters.Add("@balance_before_Grams", SqlDbType.NVarChar).Value = Account_Balance_Gold
                    cmd.Parameters.Add("@balance_after_Grams", SqlDbType.NVarChar).Value = Account_Balance_Gold_After
                    ' CInt normalises the supplier ID text, for example "007" becomes "7"; a
                    ' non-numeric S_ID throws here and the whole add is rolled back.
                    cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = CStr(CInt(S_ID))
                    cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = If(Barcode, "")
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                End If

            End If

            ' "0" marks a line that was not imported. Delete_Gold_Item relies on this value to
            ' decide whether stock has to be returned to inventory.
            If Imported_Barcode = "" Then
                Imported_Barcode = "0"
            End If

            sql = " Insert into  Inventory_Service_Details (Inv_ST_MID, Entry_Date, Modified_By,
 Barcode, Description,
 S_ID,
Weight, Stock_Type, Labor_Gram, Labor_Fixed, Loss, Gold_Flag, Imported_Barcode,Notes
, Delete_Flag,Add_Cost_Supplier )
                    Values (@Inv_ST_MID, @Entry_Date, @Modified_By,
 @Barcode, @Description,
 @S_ID,@Weight, @Stock_Type, @Labor_Gram, @Labor_Fixed, @Loss, @Gold_Flag, @Imported_Barcode
,@Notes, @Delete_Flag,@Add_Cost_Supplier )
    
                "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = Inv_ST_MID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text

            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode

            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description

            cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_Weight_Gold.Text
            cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = CB_Stock_Type.Text
            cmd.Parameters.Add("@Labor_Gram", SqlDbType.NVarChar).Value = T_Labor_Gram.Text
            cmd.Parameters.Add("@Labor_Fixed", SqlDbType.NVarChar).Value = T_Labor_FIXED.Text
            cmd.Parameters.Add("@Loss", SqlDbType.NVarChar).Value = T_Loss_Percentage.Text
            cmd.Parameters.Add("@Gold_Flag", SqlDbType.NVarChar).Value = "1"
            cmd.Parameters.Add("@Imported_Barcode", SqlDbType.NVarChar).Value = Imported_Barcode
            cmd.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = T_Notes_Gold.Text
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            ' Add_Cost_Supplier is "1" only when the supplier was actually credited above, and
            ' Delete_Gold_Item reverses the supplier balance only for rows carrying "1". When S_ID
            ' is empty, "0" is stored instead.
            If CB_G_Add_Cost.Checked = True And (Imported_Barcode = "0" Or Imported_Barcode = "") Then
                cmd.Parameters.Add("@Add_Cost_Supplier", SqlDbType.NVarChar).Value = "1"
                cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
            Else
                cmd.Parameters.Add("@Add_Cost_Supplier", SqlDbType.NVarChar).Value = "0"
                If S_ID = "" Then

                    cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = "0"

                Else
                    cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID

                End If
            End If
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' After the insert, the first non-deleted row with a supplier for this barcode sets
            ' Added_S_ID, which Close_Form_Check later uses to flag the parent item.
            sql = "Select S_ID from Inventory_Service_Details where Barcode=@Barcode and S_ID<>0 and delete_flag=0"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = If(Barcode, "")
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt_Serv_Sup As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Serv_Sup)
            If dt_Serv_Sup.Rows.Count > 0 Then
                Added_S_ID = dt_Serv_Sup.Rows(0).ItemArray(0)
            End If

            ' Added_Import_Flag becomes "1" whenever any non-deleted gold row exists for the
            ' barcode, because the query filters on Gold_Flag=1 and returns that flag.
            sql = "Select Gold_Flag from Inventory_Service_Details where Barcode=@Barcode and Gold_Flag=1 and delete_flag=0"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = If(Barcode, "")
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt_Serv_Sup_imp As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Serv_Sup_imp)
            If dt_Serv_Sup_imp.Rows.Count > 0 Then
                Added_Import_Flag = dt_Serv_Sup_imp.Rows(0).ItemArray(0).trim
            End If

            transaction.Commit()

        Catch ex As Exception
            ' On any failure the whole add is rolled back, including any supplier credit, and the
            ' flag stops the reload and clear so the entered values stay on screen.
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            Transaction_Failed = "1"

            Call Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
        If Transaction_Failed = "0" Then
            Load_Details()
            Clear_Fields()
        Else
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Any click on cell content asks for confirmation, then undoes the selected row's effects once
    ''' per parent quantity unit and finally soft-deletes the row.
    ''' </summary>
    Private Sub DG_Gold_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Gold.CellContentClick
        Dim answer = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !")
        If answer = vbYes Then
            Dim QTY As String
            ' The quantity comes from the Diamond PO item form for that receiver and from the
            ' maintenance form otherwise. An empty value counts as 1, and 0 also gets a single
            ' reversal.
            If Receiver = "Diamond PO" Then
                QTY = Frm_Operations_PO_Diamond_Item.T_Qty.Text
            Else
                QTY = Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text
            End If
            If QTY = "" Then
                QTY = "1"
            End If
            If QTY = "1" Or QTY = "0" Then
                Call Delete_Gold_Item()
            Else
                ' Each Delete_Gold_Item call runs and commits its own transaction. For example,
                ' quantity 3 subtracts the per-unit supplier amounts three times and returns three
                ' units of imported stock.
                Dim i As Integer = 0
                Do

                    Call Delete_Gold_Item()
                    i += 1

                Loop Until i = CInt(QTY)


            End If

            Try

                ' The connection is normally closed here because Delete_Gold_Item closes it in its
                ' Finally block, so a new transaction is begun for the soft delete.
                If con.State = ConnectionState.Closed Then
                    con.Open()
                    transaction = con.BeginTransaction()
                End If

                ' The flag is reset here, so the soft delete and the reload depend only on this
                ' block, whatever happened in the reversal calls above.
                Transaction_Failed = "0"


                ' Rows are marked with delete_flag, date and upper-cased user rather than removed;
                ' Load_Details and the lookups in this form skip flagged rows.
                sql = " Update Inventory_Service_Details Set delete_flag='1',delete_date=@delete_date,
                        delete_user =@delete_user 
                        where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@delete_date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@delete_user", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Gold.Item("ID", DG_Gold.SelectedRows(0).Index).Value.ToString()
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                transaction.Commit()


            Catch ex As Exception
                If transaction IsNot Nothing Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                Transaction_Failed = "1"

                Call Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Finally
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try
            If Transaction_Failed = "0" Then
                Call Load_Details()
            End If
            ' Clearing always runs, which also resets S_ID, the field Delete_Gold_Item overwrote
            ' with the deleted row's supplier.
            Call Clear_Fields()
        End If
    End Sub
    ''' <summary>
    ''' Reverses one unit of the selected grid row. It recomputes the row's dollar and gram amounts
    ''' from the stored weight, type, loss and labor, debits them from the supplier when the row
    ''' credited one, and returns imported stock to its warehouse.
    ''' </summary>
    Sub Delete_Gold_Item()
        ' S_ID is taken from the selected row so the reversal hits the supplier that was credited
        ' when the row was added.
        S_ID = DG_Gold.Item("S_ID", DG_Gold.SelectedRows(0).Index).Value.ToString()
        Dim Added_Dollar_Amount As String = "0"
        Dim Added_Gold_Amount As String = "0"
        If DG_Gold.Item("Stock_Type", DG_Gold.SelectedRows(0).Index).Value.ToString().Contains("K") Then

            Dim Gold_Wt As String = DG_Gold.Item("Weight", DG_Gold.SelectedRows(0).Index).Value.ToString()
            ' Karat rows convert weight using a fixed divisor of 995, then add loss. For example,
            ' weight 10 at 18K gives 7500/995, about 7.54, and a 5% loss raises it to about 7.91.
            Gold_Wt = Gold_Wt * (1000 * DG_Gold.Item("Stock_Type", DG_Gold.SelectedRows(0).Index).Value.ToString().Replace("K", "") / 24) / 995


            'Adding Loss 
            Gold_Wt = Gold_Wt + (Gold_Wt * 0.01 * DG_Gold.Item("Loss", DG_Gold.SelectedRows(0).Index).Value.ToString())

            Added_Gold_Amount = Gold_Wt
            ' For karat rows the dollar amount is labor only: weight times labor per gram plus
            ' fixed labor. Silver and platinum rows below also add the after-loss weight priced at
            ' the current buying rate from Frm_Main.
            Added_Dollar_Amount = DG_Gold.Item("Weight", DG_Gold.SelectedRows(0).Index).Value.ToString() * DG_Gold.Item("Labor_Gram", DG_Gold.SelectedRows(0).Index).Value.ToString() + DG_Gold.Item("Labor_Fixed", DG_Gold.SelectedRows(0).Index).Value.ToString()
        ElseIf DG_Gold.Item("Stock_Type", DG_Gold.SelectedRows(0).Index).Value.ToString() = "Silver" Then
            Dim Gold_Wt As String = DG_Gold.Item("Weight", DG_Gold.SelectedRows(0).Index).Value.ToString()
            Gold_Wt = Gold_Wt + (Gold_Wt * 0.01 * DG_Gold.Item("Loss", DG_Gold.SelectedRows(0).Index).Value.ToString())
            Added_Gold_Amount = "0"
            Added_Dollar_Amount = (Gold_Wt * Frm_Main.Silver_925_Buying) + DG_Gold.Item("Weight", DG_Gold.SelectedRows(0).Index).Value.ToString() * DG_Gold.Item("Labor_Gram", DG_Gold.SelectedRows(0).Index).Value.ToString() + DG_Gold.Item("Labor_Fixed", DG_Gold.SelectedRows(0).Index).Value.ToString()

        ElseIf DG_Gold.Item("Stock_Type", DG_Gold.SelectedRows(0).Index).Value.ToString() = "Platinum" Then
            Dim Gold_Wt As String = DG_Gold.Item("Weight", DG_Gold.SelectedRows(0).Index).Value.ToString()
            Gold_Wt = Gold_Wt + (Gold_Wt * 0.01 * DG_Gold.Item("Loss", DG_Gold.SelectedRows(0).Index).Value.ToString())
            Added_Gold_Amount = "0"
            Added_Dollar_Amount = (Gold_Wt * Frm_Main.Platinum_Buying) + DG_Gold.Item("Weight", DG_Gold.SelectedRows(0).Index).Value.ToString() * DG_Gold.Item("Labor_Gram", DG_Gold.SelectedRows(0).Index).Value.ToString() + DG_Gold.Item("Labor_Fixed", DG_Gold.SelectedRows(0).Index).Value.ToString()
        End If


        Try

            ' A transaction is begun only when the connection is closed. Each call ends by closing
            ' the connection in Finally, so repeated calls from the delete loop each get a new
            ' one.
            If con.State = ConnectionState.Closed Then
                con.Open()
                transaction = con.BeginTransaction()
            End If


            Transaction_Failed = "0"
            ' The supplier is touched only for rows that have a supplier and were stored with
            ' Add_Cost_Supplier = "1". Other rows only go through the stock return below.
            If S_ID <> "" And S_ID <> "0" And DG_Gold.Item("Add_Cost_Supplier", DG_Gold.SelectedRows(0).Index).Value.ToString().Trim = "1" Then


                sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt_Sup As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Sup)
                Dim Account_Balance As String = dt_Sup.Rows(0).ItemArray(0)
                Dim Account_Balance_Gold As String = dt_Sup.Rows(0).ItemArray(1)


                ' The amounts are subtracted from the balances read inside the transaction; as in
                ' the add path, nothing is posted when both are zero or less.
                If Added_Dollar_Amount > 0 Or Added_Gold_Amount > 0 Then
                    Dim Account_Balance_After As String = Account_Balance - Added_Dollar_Amount
                    Dim Account_Balance_Gold_After As String = Account_Balance_Gold - Added_Gold_Amount

                    sql = " Update Suppliers set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Account_Balance_After
                    cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = Account_Balance_Gold_After
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    ' The reversal is logged with reference 'Delete Service Gold', the dollar
                    ' amount in Debit_Dollar, the grams amount in Credit_Grams, and the row's
                    ' notes as remarks.
                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,S_ID,R_ID,Priority,Remarks) values (@Entry_date,@Debit_Dollar,'0',@balance_before_Dollar,
                 @Balance_After_Dollar,@Credit_Grams,'0',
                 @balance_before_Grams,@balance_after_Grams
                 ,'Delete Service Gold',@S_ID,@R_ID,'2',@Remarks)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Debit_Dollar", SqlDbType.NVarChar).Value = Added_Dollar_Amount
                    cmd.Parameters.Add("@balance_before_Dollar", SqlDbType.NVarChar).Value = Account_Balance
                    cmd.Parameters.Add("@Balance_After_Dollar", SqlDbType.NVarChar).Value = Account_Balance_After
                    cmd.Parameters.Add("@Credit_Grams", SqlDbType.NVarChar).Value = Added_Gold_Amount
                    cmd.Parameters.Add("@balance_before_Grams", SqlDbType.NVarChar).Value = Account_Balance_Gold
                    cmd.Parameters.Add("@balance_after_Grams", SqlDbType.NVarChar).Value = Account_Balance_Gold_After
                    cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = CStr(CInt(S_ID))
                    cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = If(Barcode, "")
                    cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = DG_Gold.Item("Notes", DG_Gold.SelectedRows(0).Index).Value.ToString()
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                End If
            End If

            Dim Stock_Qty As String
            ' Rows stored with an Imported_Barcode other than "0" came from stock, so one unit and
            ' the row's weight go back to that barcode in the parent form's warehouse.
            If DG_Gold.Item("Imported_Barcode", DG_Gold.SelectedRows(0).Index).Value.ToString().Trim <> "0" Then

                Dim Ret_Qty As String = DG_Gold.Item("Weight", DG_Gold.SelectedRows(0).Index).Value.ToString()

                Dim Return_Barcode As String = DG_Gold.Item("Imported_Barcode", DG_Gold.SelectedRows(0).Index).Value.ToString()
                Dim Return_Warehouse As String
                Dim Returned_PO_Barcode As String
                ' The warehouse and the reference used in the audit source text come from
                ' whichever parent form is named by Receiver.
                If Receiver = "Diamond PO" Then
                    Return_Warehouse = Frm_Operations_PO_Diamond_Item.CB_Warehouse.Text
                    Returned_PO_Barcode = Frm_Operations_PO_Diamond_Item.L_Reference.Text

                Else
                    Return_Warehouse = Frm_Operations_Inventory_Maintenance_Production.CB_Warehouse.Text
                    Returned_PO_Barcode = Frm_Operations_Inventory_Maintenance_Production.T_Barcode.Text

                End If

                sql = " select   QTY,G_Weight_Gold
                            From Inventory 
                         Where Barcode =@Barcode and warehouse=@Warehouse and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Return_Barcode
                cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = Return_Warehouse
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt_inv_bal As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_inv_bal)

                ' Rows(0) requires a live inventory row for that barcode and warehouse; if none
                ' exists, the exception rolls back this reversal.
                Dim Stock_Old_Total_Qty As String = dt_inv_bal.Rows(0)("QTY")
                Dim Stock_Old_G_Weight_Gold As String = dt_inv_bal.Rows(0)("G_Weight_Gold")
                ' Each call returns exactly one unit. For example, QTY 4 and G_Weight_Gold 20.5
                ' with a row weight of 3 become 5 and 23.5.
                Stock_Qty = CInt(Stock_Old_Total_Qty) + CInt("1")
                Dim Stock_Gram_Added As String = CDbl(Stock_Old_G_Weight_Gold) + Ret_Qty

                sql = " Update Inventory set  QTY=@QTY,G_Weight_Gold=@G_Weight_Gold 
                Where Barcode =@Barcode and warehouse=@Warehouse and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@QTY", SqlDbType.NVarChar).Value = Stock_Qty
                cmd.Parameters.Add("@G_Weight_Gold", SqlDbType.NVarChar).Value = Stock_Gram_Added
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Return_Barcode
                cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = Return_Warehouse
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                'Adding Inventory Audit 
                '************************

                sql = "Insert into inventory_Audit_log (Client,Warehouse,Employee,Remarks,Barcode, Description, Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  '', @Warehouse,@Employee,@Remarks,@Barcode,N' ','1',
                @G_Weight_Gold,@Entry_Date,@Source,@Weight_Gold,@Stock_Qty )"
                ' The audit entry logs quantity '1', the returned weight, and the stock totals
                ' after the return, with the Diamond PO reference in the source text.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = Return_Warehouse
                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = DG_Gold.Item("Notes", DG_Gold.SelectedRows(0).Index).Value.ToString().Trim
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Return_Barcode
                cmd.Parameters.Add("@G_Weight_Gold", SqlDbType.NVarChar).Value = Ret_Qty
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Source", SqlDbType.NVarChar).Value = "Return Import from Diamond PO " & Returned_PO_Barcode
                cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = Stock_Gram_Added
                cmd.Parameters.Add("@Stock_Qty", SqlDbType.NVarChar).Value = Stock_Qty
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                '-----------------------------------------------------------

            End If


            transaction.Commit()

        Catch ex As Exception
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            Transaction_Failed = "1"

            Call Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Resets the entry fields and the supplier and import state so the next add starts clean. The
    ''' cost checkbox goes back to the default setting held on Frm_Main.
    ''' </summary>
    Public Sub Clear_Fields()
        Import_Barcode = ""
        Import_Carat_Flag = ""
        Imported_Barcode = ""
        Sell_Stone_Per_Piece = "0"
        S_ID = ""
        T_Weight_Gold.Clear()
        T_Loss_Percentage.Clear()
        T_Labor_FIXED.Clear()
        T_Labor_Gram.Clear()
        T_Supplier_Name_Gold.Clear()
        S_ID = ""
        Imported_Barcode = ""
        Imported_Carat = ""
        Import_Barcode = ""
        Import_Carat_Flag = ""
        T_Notes_Gold.Clear()
        If Frm_Main.Diamond_PO_Stone_Details_Cost_Control_Default.Trim = "1" Then
            CB_G_Add_Cost.Checked = True
        Else
            CB_G_Add_Cost.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Applies language and layout, builds the connection from the first appSettings entry, sets
    ''' the cost checkbox default, and loads the existing rows.
    ''' </summary>
    Private Sub Frm_Operations_PO_Diamond_Gold_Details_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        If Frm_Main.Diamond_PO_Stone_Details_Cost_Control_Default.Trim = "1" Then
            CB_G_Add_Cost.Checked = True
        Else
            CB_G_Add_Cost.Checked = False
        End If
        ' The cost checkbox is enabled when the control setting is "1". Otherwise it is disabled,
        ' except for the Admin profile, whose checkbox keeps its current enabled state.
        If Frm_Main.Diamond_PO_Stone_Details_Cost_Control.Trim = "1" Then
            CB_G_Add_Cost.Enabled = True
        Else
            If Frm_Main.User_Profile <> "Admin" Then
                CB_G_Add_Cost.Enabled = False
            End If
        End If
        Call Load_Details()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Opens the shared stock-import popup tagged for this form, passing the parent barcode and
    ''' description, labelling the amount as weight and hiding the quantity inputs.
    ''' </summary>
    Private Sub B_Import_Gold_Click(sender As Object, e As EventArgs) Handles BP_Import_Gold.Click
        Frm_Popup_Import_Stock.External_Ref_Number = Barcode
        Frm_Popup_Import_Stock.Stock_Description = Stock_Description
        Frm_Popup_Import_Stock.Receiver = "Diamond PO Details Gold"
        Frm_Popup_Import_Stock.L_Weight.Text = "Weight"
        Frm_Popup_Import_Stock.L_QTY.Visible = False
        Frm_Popup_Import_Stock.T_QTY.Visible = False
        Frm_Popup_Import_Stock.Show()
    End Sub

    ''' <summary>
    ''' Fills the grid with the non-deleted gold rows for Inv_ST_MID, then computes the summary
    ''' totals shown in the T_G_ boxes, which Close_Form_Check later copies to the parent.
    ''' </summary>
    Sub Load_Details()
        ' The inner join to Suppliers means only rows whose S_ID matches a supplier ID are listed
        ' and counted in the totals.
        sql = " Select  ID.ID, ID.Entry_Date,
  S.Name,Weight, Stock_Type, Labor_Gram, Labor_Fixed, Loss, Gold_Flag,
Imported_Barcode,Notes ,Modified_By,ID.S_ID,Add_Cost_Supplier 
From Inventory_Service_Details ID, Suppliers S  
where Inv_ST_MID =@Inv_ST_MID and Gold_Flag='1'
and ID.Delete_Flag='0' 
and ID.S_ID=S.ID
"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = If(Inv_ST_MID, "")
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt_Customers As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Customers)
        con.Close()
        DG_Gold.DataSource = dt_Customers
        DG_Gold.Columns("ID").Visible = False
        DG_Gold.Columns(0).Width = 130

        ' The totals work on after-loss weight, weight * (1 + loss/100). AverageLoss is the
        ' percentage by which that total exceeds the raw weight. For example, 10 g at 5% plus 10 g
        ' at 15% gives 22 after loss, so 22*100/20 - 100 = 10. Each karat row is scaled to
        ' Equivalent18K by its factor over 750; the 9K, 14K, 21K, 22K and 24K factors are read
        ' from Frm_Main and written into the SQL text. For example, 10 g of 10K with no loss
        ' counts as 10*417/750, about 5.56. Unknown types count as 0.
        sql = " Select Sum(Weight) as [TotalWeight], Sum(Weight + Weight *0.01*Loss) as [TotalAfterLoss],
                       Sum(Weight + Weight *0.01*Loss) *100 / Sum(Weight) - 100 as [AverageLoss],
                    Sum((Weight*Labor_Gram) + Labor_Fixed  ) as [TotalLabor],
          sum(case Stock_Type when  '18k' then (Weight + Weight*0.01*Loss)  when '8K' then  (Weight + Weight*0.01*Loss) *333/750 when '10K' then (Weight + Weight*0.01*Loss)*417/750 when '16K' then (Weight + Weight*0.01*Loss)*667/750 when '17K' then (Weight + Weight*0.01*Loss)*708/750 when '9K' then (Weight + Weight*0.01*Loss)*" & Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then (Weight + Weight*0.01*Loss)*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then (Weight + Weight*0.01*Loss)*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then (Weight + Weight*0.01*Loss)*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then (Weight + Weight*0.01*Loss)*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END ) as [Equivalent18K],
           sum(case Stock_Type when  'Silver' then (Weight + Weight*0.01*Loss)  Else 0 END ) as [EquivalentSilver],
          sum(case Stock_Type when  'Platinum' then (Weight + Weight*0.01*Loss)  Else 0 END ) as [EquivalentPlatinum]
        From Inventory_Service_Details ID, Suppliers S  
        where Inv_ST_MID =@Inv_ST_MID and Gold_Flag='1'
        and ID.Delete_Flag='0' 
        and ID.S_ID=S.ID
        "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = If(Inv_ST_MID, "")
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt_Cal As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Cal)
        con.Close()

        Try
            ' With no matching rows the SUMs come back as NULL, so every box is set to "0"
            ' instead. The empty Catch leaves the boxes unchanged if a value cannot be rounded.
            If dt_Cal.Rows.Count > 0 AndAlso Not IsDBNull(dt_Cal.Rows(0)("TotalWeight")) Then
                T_G_Total_Weight.Text = Math.Round(dt_Cal.Rows(0)("TotalWeight"), 2)
                T_G_Total_After_Loss.Text = Math.Round(dt_Cal.Rows(0)("TotalAfterLoss"), 2)

                T_G_Average_Loss.Text = Math.Round(dt_Cal.Rows(0)("AverageLoss"), 2)
                T_G_Total_Labor.Text = Math.Round(dt_Cal.Rows(0)("TotalLabor"), 2)
                T_G_Equivalent_Gold_18K.Text = Math.Round(dt_Cal.Rows(0)("Equivalent18K"), 2)
                T_G_Equivalent_Silver_952.Text = Math.Round(dt_Cal.Rows(0)("EquivalentSilver"), 2)
                T_G_Equivalent_Platinum.Text = Math.Round(dt_Cal.Rows(0)("EquivalentPlatinum"), 2)
            Else
                T_G_Total_Weight.Text = "0"
                T_G_Total_After_Loss.Text = "0"

                T_G_Average_Loss.Text = "0"
                T_G_Total_Labor.Text = "0"
                T_G_Equivalent_Gold_18K.Text = "0"
                T_G_Equivalent_Silver_952.Text = "0"
                T_G_Equivalent_Platinum.Text = "0"
            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Copies the summary totals to the parent form named by Receiver, asking before overwriting
    ''' weights that are already filled in, and sets that form's flags for external calculation and
    ''' extra stone details.
    ''' </summary>
    Sub Close_Form_Check()
        Try
            con.Close()
        Catch
        End Try

        If Receiver = "Diamond PO" Then

            ' For Diamond PO this flag is set before the overwrite question, so it holds whichever
            ' answer is given. In the maintenance branch it is set only when existing values are
            ' found.
            If DG_Gold.Rows.Count > 1 Then
                Frm_Operations_PO_Diamond_Item.Gold_External_Calculation = "1"

            Else
                Frm_Operations_PO_Diamond_Item.Gold_External_Calculation = "0"

            End If

            If (Frm_Operations_PO_Diamond_Item.T_Weight_Gold_A.Text <> "0" And Frm_Operations_PO_Diamond_Item.T_Weight_Gold_A.Text <> "") Or (Frm_Operations_PO_Diamond_Item.T_Weight_Gold_B.Text <> "0" And Frm_Operations_PO_Diamond_Item.T_Weight_Gold_B.Text <> "") Then

                Dim answer = Cls_Other_Functions.LocalizedMsgBox("Gold / Silver / Platinum " & vbNewLine & " already have Values, if you wish to overide Them Press Yes, If you want to keep existing Values, Press No ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm !")


                If answer = vbYes Then
                    Frm_Operations_PO_Diamond_Item.T_Weight_Gold_A.Text = T_G_Total_Weight.Text
                    Frm_Operations_PO_Diamond_Item.T_Loss_Percentage_A.Text = T_G_Average_Loss.Text
                    Frm_Operations_PO_Diamond_Item.T_P_Total_Labor.Text = T_G_Total_Labor.Text
                    Frm_Operations_PO_Diamond_Item.T_P_Equivalent_Gold_18K.Text = T_G_Equivalent_Gold_18K.Text
                    Frm_Operations_PO_Diamond_Item.T_P_Equivalent_Platinum.Text = T_G_Equivalent_Platinum.Text
                    Frm_Operations_PO_Diamond_Item.T_P_Equivalent_Silver_952.Text = T_G_Equivalent_Silver_952.Text

                End If

            Else
                Frm_Operations_PO_Diamond_Item.T_Weight_Gold_A.Text = T_G_Total_Weight.Text
                Frm_Operations_PO_Diamond_Item.T_Loss_Percentage_A.Text = T_G_Average_Loss.Text
                Frm_Operations_PO_Diamond_Item.T_P_Total_Labor.Text = T_G_Total_Labor.Text
                Frm_Operations_PO_Diamond_Item.T_P_Equivalent_Platinum.Text = T_G_Equivalent_Platinum.Text
                Frm_Operations_PO_Diamond_Item.T_P_Equivalent_Silver_952.Text = T_G_Equivalent_Silver_952.Text
                Frm_Operations_PO_Diamond_Item.T_P_Equivalent_Gold_18K.Text = T_G_Equivalent_Gold_18K.Text
            End If
            Frm_Operations_PO_Diamond_Item.Cal_Total()
        ElseIf Receiver = "Maintenance" Then
            ' For maintenance, the parent inventory row is linked to this Inv_ST_MID directly,
            ' outside any transaction.
            sql = " Update Inventory set
                            Inv_ST_MID=@Inv_ST_MID
                            Where ID=@ID  "
            con.Open()
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Frm_Operations_Inventory_Maintenance_Production.Inv_Id
            cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = Inv_ST_MID
            cmd.ExecuteNonQuery()
            con.Close()
            If (Frm_Operations_Inventory_Maintenance_Production.T_Weight_Gold.Text <> "0" And Frm_Operations_Inventory_Maintenance_Production.T_Weight_Gold.Text <> "") Or (Frm_Operations_Inventory_Maintenance_Production.T_Weight_Gold2.Text <> "0" And Frm_Operations_Inventory_Maintenance_Production.T_Weight_Gold2.Text <> "") Then

                If DG_Gold.Rows.Count > 1 Then
                    Frm_Operations_Inventory_Maintenance_Production.Gold_External_Calculation = "1"

                Else
                    Frm_Operations_Inventory_Maintenance_Production.Gold_External_Calculation = "0"

                End If
                Dim answer = Cls_Other_Functions.LocalizedMsgBox("Gold / Silver / Platinum " & vbNewLine & " already have Values, if you wish to overide Them Press Yes, If you want to keep existing Values, Press No ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm !")

                If answer = vbYes Then
                    Frm_Operations_Inventory_Maintenance_Production.T_Weight_Gold.Text = T_G_Total_Weight.Text
                    Frm_Operations_Inventory_Maintenance_Production.T_Loss.Text = T_G_Average_Loss.Text
                    Frm_Operations_Inventory_Maintenance_Production.T_P_Total_Labor.Text = T_G_Total_Labor.Text
                    Frm_Operations_Inventory_Maintenance_Production.Equivalent_Platinum = T_G_Equivalent_Platinum.Text
                    Frm_Operations_Inventory_Maintenance_Production.Equivalent_Silver = T_G_Equivalent_Silver_952.Text
                    Frm_Operations_Inventory_Maintenance_Production.Equivalent_18K = T_G_Equivalent_Gold_18K.Text

                End If
            Else
                Frm_Operations_Inventory_Maintenance_Production.T_Weight_Gold.Text = T_G_Total_Weight.Text
                Frm_Operations_Inventory_Maintenance_Production.T_Loss.Text = T_G_Average_Loss.Text
                Frm_Operations_Inventory_Maintenance_Production.T_P_Total_Labor.Text = T_G_Total_Labor.Text
                Frm_Operations_Inventory_Maintenance_Production.Equivalent_Platinum = T_G_Equivalent_Platinum.Text
                Frm_Operations_Inventory_Maintenance_Production.Equivalent_Silver = T_G_Equivalent_Silver_952.Text
                Frm_Operations_Inventory_Maintenance_Production.Equivalent_18K = T_G_Equivalent_Gold_18K.Text
            End If

        End If
        ' The maintenance form's cost total is recalculated on every close, for either receiver.
        Frm_Operations_Inventory_Maintenance_Production.Cal_Total_Cost()


        If Receiver = "Diamond PO" Then
            ' The Diamond PO item is flagged when a supplier-linked row was added while the cost
            ' box is checked, or when a gold row exists for the barcode after the last successful
            ' add.
            If (Added_S_ID <> "" And CB_G_Add_Cost.Checked = True) Or Added_Import_Flag = "1" Then
                Frm_Operations_PO_Diamond_Item.Check_Stones_Other_Details = "1"
            Else
                Frm_Operations_PO_Diamond_Item.Check_Stones_Other_Details = "0"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Every close path, including the close button, goes through Close_Form_Check, so the parent
    ''' form always receives the latest totals.
    ''' </summary>
    Private Sub Frm_Operations_PO_Diamond_Gold_Details_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Close_Form_Check()
    End Sub
End Class
