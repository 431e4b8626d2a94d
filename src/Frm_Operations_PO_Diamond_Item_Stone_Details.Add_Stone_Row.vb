' Adds one stone line to a stone-details list and, when the stone's cost is charged to a supplier,
' posts that cost to an account ledger, all inside one SQL transaction on the shared connection
' con. The click handler validates and defaults the form values, then either debits the linked
' client's balance or credits the supplier's balance and writes a matching statement row, and then
' inserts the Inventory_Stone_Details row. It finally reads back the supplier ID and import flag
' recorded for the barcode into Added_S_ID and Added_Import_Flag. Form-level fields such as sql,
' cmd, adp, transaction and Transaction_Failed are reused across these steps, and the follow-up
' calls run only when the commit succeeds.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_PO_Diamond_Item_Stone_Details
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validation runs before any database work, so a missing carat, a missing cost, or a missing
    ''' supplier ID when the cost is charged to a supplier exits with a message and nothing is
    ''' written. The checks compare with "" only, so text made of spaces passes.
    ''' </summary>
    Public Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click

        If T_Carat.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Carat is mandatory")
            Exit Sub
        End If

        If T_Total_Cost.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Cost is mandatory")
            Exit Sub
        End If

        If S_ID = "" And CB_S_Add_Cost.Checked = True Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory")
            Exit Sub
        End If

        ' Empty selling values default to the purchase values, so a stone with purchase 500 per
        ' carat, cost 1000 and blank selling fields is saved with selling 500 and 1000.
        If T_Selling_Price_Carat.Text = "" Then
            T_Selling_Price_Carat.Text = T_Purchase_Price_Carat.Text
        End If

        If T_Total_Selling.Text = "" Then
            T_Total_Selling.Text = T_Total_Cost.Text
        End If

        ' An unset value is stored as "0"; only the zero-carat case below switches it to "1".
        If Sell_Stone_Per_Piece = "" Then
            Sell_Stone_Per_Piece = "0"
        End If

        ' Only the exact text "0" triggers this, not "0.0" or "0.00". When it does, the stone is
        ' priced per piece and both per-carat fields take the totals, so a cost of 80 and a
        ' selling total of 120 become the purchase and selling per-carat values.
        If T_Carat.Text = "0" Then
            Sell_Stone_Per_Piece = "1"
            T_Purchase_Price_Carat.Text = T_Total_Cost.Text
            T_Selling_Price_Carat.Text = T_Total_Selling.Text
        End If

        ' Anything other than "1", including an empty value, becomes "0" before it is both tested
        ' for the ledger posting and stored as Import_Flag.
        If Import_Carat_Flag <> "1" Then
            Import_Carat_Flag = "0"
        End If
        ' Cleared so that a transaction object left over from an earlier click is never rolled
        ' back by this call's error handler.
        transaction = Nothing
        Try
            ' Opening an already open SqlConnection throws, so the shared connection is closed
            ' first and then reopened in a known state.
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()

            ' Every command below sets cmd.Transaction to this transaction, because ADO.NET
            ' rejects commands on a connection with a pending local transaction unless they are
            ' enlisted in it.
            transaction = con.BeginTransaction

            ' Marked as not failed only once the transaction exists. The Catch block sets it to
            ' "1", and the check after the Try uses it to decide whether the follow-up calls run.
            Transaction_Failed = "0"
            'If stones are imported then do not affect the supplier's account balance
            If Import_Carat_Flag.Trim <> "1" And CB_S_Add_Cost.Checked = True Then
                ' When the supplier is linked to a client record and linking is switched on
                ' globally, the cost is charged to that client's account. In every other case it
                ' goes to the supplier's own account.
                If Supplier_C_ID_Stones <> "" And Supplier_C_ID_Stones <> "0" And Frm_Main.Link_Supplier_Client = "1" Then
                    'select the client balance first
                    sql = "Select Account_Balance,Account_Balance_Gold from Clients where ID=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Supplier_C_ID_Stones
                    adp = New SqlDataAdapter(cmd)

                    Dim dt_t As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt_t)

                    ' If no client row matches, Rows(0) throws, which lands in the Catch block and
                    ' rolls back. The balances are read as strings and converted implicitly in the
                    ' arithmetic below.
                    Dim Balance_Before_DOLLAR As String = dt_t.Rows(0).ItemArray(0)
                    Dim Balance_Before_GOLD As String = dt_t.Rows(0).ItemArray(1)
                    Dim Balance_After_DOLLAR As String
                    Dim Balance_After_GOLD As String
                    Dim Debit_GOLD As String = 0
                    ' The cost is per item, so it is multiplied by the quantity on the calling
                    ' form when that quantity is anything other than "1", "" or "0". For example,
                    ' a cost of 12.5 with a quantity of 3 gives 37.5 after rounding to two
                    ' decimals. A Receiver other than the two named values leaves the cost
                    ' unmultiplied.
                    Dim Debit_DOLLAR As String = T_Total_Cost.Text
                    If Receiver = "Diamond PO" Then
                        If Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "1" And Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "" And Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "0" Then
                            Debit_DOLLAR = Math.Round(Debit_DOLLAR * Frm_Operations_PO_Diamond_Item.T_Qty.Text, 2)
                        End If
                    ElseIf Receiver = "Maintenance" Then
                        If Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "1" And Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "" And Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "0" Then
                            Debit_DOLLAR = Math.Round(Debit_DOLLAR * Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text, 2)
                        End If
                    End If

                    ' Zero or negative amounts skip the balance update and the statement entry,
                    ' but the stone row is still inserted below.
                    If Debit_DOLLAR > 0 Then
                        ' The client's balance goes down by the amount, so a balance of 100 with a
                        ' debit of 37.5 becomes 62.5. The gold balance is copied unchanged.
                        Balance_After_DOLLAR = Balance_Before_DOLLAR - Debit_DOLLAR
                        Balance_After_GOLD = Balance_Before_GOLD

                        sql = " Update Clients set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Balance_After_DOLLAR
                        cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = Balance_After_GOLD
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Supplier_C_ID_Stones
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        ' The statement row puts the same amount in its Credit column, with zero
                        ' grams and the reference 'Add Stones', and ties the entry to the stone
                        ' barcode through R_ID.
                        sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,
balance_before,Balance_After,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,C_ID,R_ID,Priority,Remarks) values (@Entry_date,'0',@Credit,@Balance_Before,
                 @Balance_After,'0',@Credit_Grams,
                 @Balance_Before_Grams,@Balance_After_Grams
                 ,'Add Stones',@C_ID,@R_ID,'2','')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(Now)
                        cmd.Parameters.Add("@Credit", SqlDbType.NVarChar).Value = Debit_DOLLAR
                        cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Balance_Before_DOLLAR
                        cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = Balance_After_DOLLAR
                        cmd.Parameters.Add("@Credit_Grams", SqlDbType.NVarChar).Value = Debit_GOLD
                        cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Balance_Before_GOLD
                        cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Balance_After_GOLD
                        ' CInt throws on a non-numeric ID, which rolls back the balance update
                        ' already made in this transaction.
                        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = CStr(CInt(Supplier_C_ID_Stones))
                        cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = T_Barcode.Text
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If

                Else
                    'select the supplier balance first
                    sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                    adp = New SqlDataAdapter(cmd)

                    Dim dt_t As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt_t)

                    ' As in the client branch, a missing supplier row makes Rows(0) throw and the
                    ' transaction roll back.
                    Dim Balance_Before_DOLLAR As String = dt_t.Rows(0).ItemArray(0)
                    Dim Balance_Before_GOLD As String = dt_t.Rows(0).ItemArray(1)
                    Dim Balance_After_DOLLAR As String
                    Dim Balance_After_GOLD As String
                    Dim Credit_GOLD As String = 0
                    Dim Credit_DOLLAR As String = T_Total_Cost.Text
                    If Receiver = "Diamond PO" Then
                        If Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "1" And Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "" And Frm_Operations_PO_Diamond_Item.T_Qty.Text <> "0" Then
                            Credit_DOLLAR = Math.Round(Credit_DOLLAR * Frm_Operations_PO_Diamond_Item.T_Qty.Text, 2)
                        End If
                    ElseIf Receiver = "Maintenance" Then
                        If Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "1" And Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "" And Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text <> "0" Then
                            Credit_DOLLAR = Math.Round(Credit_DOLLAR * Frm_Operations_Inventory_Maintenance_Production.T_QTY.Text, 2)
                        End If
                    End If

                    If Credit_DOLLAR > 0 Then
                        ' The supplier's balance goes up by the amount, the opposite direction to
                        ' the client branch, so 100 plus 37.5 gives 137.5. CDbl makes the addition
                        ' numeric, because + on two string operands would concatenate them.
                        Balance_After_DOLLAR = CDbl(Balance_Before_DOLLAR) + CDbl(Credit_DOLLAR)
                        Balance_After_GOLD = Balance_Before_GOLD

                        sql = " Update Suppliers set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Balance_After_DOLLAR
                        cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = Balance_After_GOLD
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,S_ID,R_ID,Priority,Remarks) values (@Entry_date,'0',@Credit_Dollar,@Balance_Before_Dollar,
                 @Balance_After_Dollar,'0',@Credit_Grams,
                 @Balance_Before_Grams,@Balance_After_Grams
                 ,'Add Stones',@S_ID,@R_ID,'2','')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(Now)
                        cmd.Parameters.Add("@Credit_Dollar", SqlDbType.NVarChar).Value = Credit_DOLLAR
                        cmd.Parameters.Add("@Balance_Before_Dollar", SqlDbType.NVarChar).Value = Balance_Before_DOLLAR
                        cmd.Parameters.Add("@Balance_After_Dollar", SqlDbType.NVarChar).Value = Balance_After_DOLLAR
                        cmd.Parameters.Add("@Credit_Grams", SqlDbType.NVarChar).Value = Credit_GOLD
                        cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Balance_Before_GOLD
                        cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Balance_After_GOLD
                        ' As in the client branch, CInt normalises the ID and throws on a
                        ' non-numeric value.
                        cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = CStr(CInt(S_ID))
                        cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = T_Barcode.Text
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If

                End If
            End If


            ' The stone row is inserted whether or not a ledger posting was made. Inventory_ID is
            ' fixed at "0" and every value is sent as NVarChar text.
            sql = " Insert into " &
                " Inventory_Stone_Details (Inv_ST_MID, Entry_Date, Modified_By,
Inventory_ID, Barcode, Description,
 Carat, Cut, Clarity, Color, Stones, Stone_Type, Dimensions, Certificate_Number,
            Purchase_Carat, Total_Cost, Selling_Carat, 
                  Total_Selling, Approximate_Weight, Import_Flag, Import_Barcode, 
                Delete_Flag,Sell_Stone_Per_Piece,Add_Cost_Supplier,S_ID )
                    Values (@Inv_ST_MID, @Entry_Date, @Modified_By, @Inventory_ID, @Barcode, 
                @Description, @Carat,
                @Cut, @Clarity, @Color, @Stones, @Stone_Type, @Dimensions, @Certificate_Number,
                @Purchase_Carat, @Total_Cost, @Selling_Carat, 
                  @Total_Selling, @Approximate_Weight, 
                    @Import_Flag, @Import_Barcode, @Delete_Flag ,@Sell_Stone_Per_Piece,
                @Add_Cost_Supplier,@S_ID)
    
                "
            cmd = New SqlCommand(sql, con)

            cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = Inv_ST_MID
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
            cmd.Parameters.Add("@Sell_Stone_Per_Piece", SqlDbType.NVarChar).Value = Sell_Stone_Per_Piece

            ' The checkbox state is stored as the text "1" or "0".
            If CB_Approximate_Weight.Checked = True Then
                cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "1"
            Else
                cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "0"
            End If

            If Import_Carat_Flag = "" Then
                Import_Carat_Flag = "0"
            End If
            If Import_Barcode = "" Then
                Import_Barcode = "0"
            End If

            cmd.Parameters.Add("@Import_Flag", SqlDbType.NVarChar).Value = Import_Carat_Flag
            cmd.Parameters.Add("@Import_Barcode", SqlDbType.NVarChar).Value = Import_Barcode
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            ' S_ID is stored only when the cost is charged to a supplier. Otherwise it is "0",
            ' which keeps the row out of the S_ID<>0 lookup below.
            If CB_S_Add_Cost.Checked = True Then
                cmd.Parameters.Add("@Add_Cost_Supplier", SqlDbType.NVarChar).Value = "1"
                cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
            Else
                cmd.Parameters.Add("@Add_Cost_Supplier", SqlDbType.NVarChar).Value = "0"
                cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = "0"
            End If
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' The lookup runs in the same transaction, so it sees the row just inserted. If
            ' several live rows share the barcode, the first one returned supplies Added_S_ID, and
            ' with no match Added_S_ID keeps whatever it held before.
            sql = "Select S_ID from Inventory_Stone_Details where Barcode=@Barcode and S_ID<>0 and delete_flag=0"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            If dt.Rows.Count > 0 Then
                Added_S_ID = dt.Rows(0).ItemArray(0)

            End If
            ' Follows the same pattern for the import flag: Added_Import_Flag is set only when a
            ' live row for the barcode was imported, and is otherwise left unchanged.
            sql = "Select Import_Flag from Inventory_Stone_Details where Barcode=@Barcode and import_flag=1 and delete_flag=0"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt_imp As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_imp)
            If dt_imp.Rows.Count > 0 Then
                Added_Import_Flag = dt_imp.Rows(0).ItemArray(0).trim

            End If

            ' Nothing written above is visible outside this transaction until this commit. Any
            ' exception before it undoes the ledger changes and the stone insert together.
            transaction.Commit()
        Catch ex As Exception
            ' The transaction field is Nothing when the failure happens before BeginTransaction
            ' has run in this call, for example when the connection fails to open.
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then con.Close()
            ' Setting the flag here also covers a failed Open, where the earlier reset to "0"
            ' never ran, so a leftover "0" cannot let the follow-up calls run.
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            ' Runs on both paths, so the connection is closed after either the commit or the
            ' rollback.
            If con.State = ConnectionState.Open Then con.Close()


        End Try
        ' Load_Details and Clear_Fields run only after a successful commit. After a failure, the
        ' form keeps its values as they stand, including any defaults filled in above.
        If Transaction_Failed = "0" Then

            Load_Details()
            Clear_Fields()
        End If


    End Sub


End Class
