' Saves a stone line for a production order inside one database transaction, can post its cost to
' a supplier or linked client account, and keeps the service-type inputs and service supplier in
' step with the form. The add handler validates the form and fills defaults. It then opens the
' shared connection, posts the balance and statement rows, and inserts the stone detail. Next it
' reads back the supplier id and import flag for the barcode, commits, and on success reloads the
' grid. Picking a service type sets which price inputs show, then looks up the supplier for that
' service. The handlers share the form's con, cmd, adp, sql, transaction and S_ID fields, so each
' sets them afresh before use. Clicking a grid row loads it back into the edit fields unless it is
' an imported or supplier-cost row.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Production
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validation stops at the first empty required field. The supplier check applies only when the
    ''' add-cost box is ticked, because only then is a supplier account posted to. S_ID here is
    ''' whatever value the form already holds, for example one set by
    ''' Check_Service_Supplier_Mapping.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        If T_Carat.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Carat is mandatory")
        ElseIf T_Total_Cost.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Cost is mandatory")
        ElseIf S_ID = "" And CB_S_Add_Cost.Checked = True Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory")
        Else
            ' Empty selling fields take the purchase values, so the inserted row never has blank
            ' selling prices.
            If T_Selling_Price_Carat.Text = "" Then
                T_Selling_Price_Carat.Text = T_Purchase_Price_Carat.Text
            End If
            If T_Total_Selling.Text = "" Then
                T_Total_Selling.Text = T_Total_Cost.Text
            End If
            ' An empty per-piece flag becomes "0", meaning priced by carat, unless the zero-carat
            ' rule below turns it into "1".
            If Sell_Stone_Per_Piece = "" Then
                Sell_Stone_Per_Piece = "0"
            End If
            ' A carat of exactly "0" (a text comparison, so "0.0" does not match) marks the stone
            ' as sold per piece. The per-carat prices are then replaced by the totals. For
            ' example, a total cost of 50 stores Purchase_Carat as 50.
            If T_Carat.Text = "0" Then
                Sell_Stone_Per_Piece = "1"
                T_Purchase_Price_Carat.Text = T_Total_Cost.Text
                T_Selling_Price_Carat.Text = T_Total_Selling.Text
            End If
            ' Any value other than "1" becomes "0", so the import flag is strictly "0" or "1" when
            ' it is tested and stored below.
            If Import_Carat_Flag <> "1" Then
                Import_Carat_Flag = "0"
            End If
            Try
                ' The connection is shared with other handlers. Closing it first prevents Open
                ' from throwing if it was left open.
                If con.State = ConnectionState.Open Then con.Close()
                con.Open()
                transaction = con.BeginTransaction
                ' Set back to "0" for each attempt. Only the Catch sets it to "1", and the grid
                ' refresh after the Try runs only while it is still "0".
                Transaction_Failed = "0"
                ' Balances are posted only for stones that were not imported and whose cost is
                ' charged to a supplier.
                If Import_Carat_Flag.Trim <> "1" And CB_S_Add_Cost.Checked = True Then
                    ' When the stone supplier is tied to a client record and the main form enables
                    ' supplier-client linking, the cost is posted to the client account. Otherwise
                    ' it goes to the supplier account selected by S_ID.
                    If Supplier_C_ID_Stones <> "" And Supplier_C_ID_Stones <> "0" And Frm_Main.Link_Supplier_Client = "1" Then
                        sql = "Select Account_Balance,Account_Balance_Gold from Clients where ID=@ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Supplier_C_ID_Stones
                        adp = New SqlDataAdapter(cmd)

                        Dim sdr As New DataTable

                        cmd.Transaction = transaction
                        ' ExecuteNonQuery runs the SELECT once and its result is not used. Fill
                        ' runs it again to load the table.
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(sdr)
                        ' Rows(0) throws if the client id has no row. The exception reaches the
                        ' Catch, which rolls back the whole save.
                        Dim balance_before As String = sdr.Rows(0).ItemArray(0)
                        Dim Balance_Before_gold As String = sdr.Rows(0).ItemArray(1)
                        Dim Balance_After_Amount As String
                        Dim Balance_after_gold As String
                        Dim balance_before_dollar As String = 0
                        ' The amounts are kept as strings. The multiplication and the comparisons
                        ' below depend on VB converting the text to numbers, so non-numeric text
                        ' throws and rolls back.
                        Dim Balance_Dollar As String = T_Total_Cost.Text
                        ' Balance_dollar will be USD or LL -> based on the C_ID chosen
                        If T_Qty.Text <> "1" And T_Qty.Text <> "" And T_Qty.Text <> "0" Then
                            Balance_Dollar = Math.Round(Balance_Dollar * T_Qty.Text, 2)
                        End If
                        ' A zero or negative total posts nothing and leaves both balances
                        ' unchanged.
                        If Balance_Dollar > 0 Then
                            ' On the client account the cost is subtracted. For example, a balance
                            ' of 100 less 37.5 leaves 62.5. The gold balance is carried over
                            ' unchanged.
                            Balance_After_Amount = balance_before - Balance_Dollar
                            Balance_after_gold = Balance_Before_gold
                            sql = " Update Clients set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@ID"

                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Balance_After_Amount
                            cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = Balance_after_gold
                            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Supplier_C_ID_Stones

                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                            ' The statement row records the cost as a credit with the balance
                            ' before and after, priority '2', a fixed reference text, and the
                            ' stone barcode as R_ID, so the posting can be traced to this stone.
                            sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,
balance_before,Balance_After,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,C_ID,R_ID,Priority,Remarks) values (@Entry_Date,'0',@Credit,@Balance_Before,
                 @Balance_After,'0',@Credit_Grams,
                 @Balance_Before_Grams,@Balance_After_Grams
                 ,'Add Stones Production',@C_ID,@R_ID,'2','')"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
                            cmd.Parameters.Add("@Credit", SqlDbType.NVarChar).Value = Balance_Dollar
                            cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = balance_before
                            cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = Balance_After_Amount
                            ' Credit_Grams gets balance_before_dollar, which is "0" here, so no
                            ' gold movement is recorded.
                            cmd.Parameters.Add("@Credit_Grams", SqlDbType.NVarChar).Value = balance_before_dollar
                            cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Balance_Before_gold
                            cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Balance_after_gold
                            ' The round trip through CInt turns the id text into a plain integer
                            ' string, for example "007" becomes "7". Non-numeric text throws and
                            ' rolls back.
                            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = CStr(CInt(Supplier_C_ID_Stones))
                            cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = T_Barcode.Text

                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                        End If
                    Else
                        ' Supplier branch: the same steps as the client branch, but run against
                        ' the Suppliers and Supplier_Statement tables and keyed by S_ID.
                        sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                        adp = New SqlDataAdapter(cmd)

                        Dim sdr As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(sdr)
                        Dim balance_before As String = sdr.Rows(0).ItemArray(0)
                        Dim Balance_Before_gold As String = sdr.Rows(0).ItemArray(1)
                        Dim Balance_After_Amount As String
                        Dim Balance_after_gold As String
                        Dim balance_before_dollar As String = 0
                        Dim Balance_Dollar As String = T_Total_Cost.Text
                        ' Balance_dollar will be USD or LL -> based on the C_ID chosen
                        If T_Qty.Text <> "1" And T_Qty.Text <> "" And T_Qty.Text <> "0" Then
                            Balance_Dollar = Math.Round(Balance_Dollar * T_Qty.Text, 2)
                        End If
                        If Balance_Dollar > 0 Then
                            ' On the supplier account the cost is added, converted explicitly with
                            ' CDbl. For example, a balance of 200 plus 37.5 gives 237.5.
                            Balance_After_Amount = CDbl(balance_before) + CDbl(Balance_Dollar)
                            Balance_after_gold = Balance_Before_gold
                            sql = " Update Suppliers set Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold
                    where ID=@ID"

                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Balance_After_Amount
                            cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = Balance_after_gold
                            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID

                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
Reference,S_ID,R_ID,Priority,Remarks) values (@Entry_Date,'0',@Credit_Dollar,@Balance_Before_Dollar,
                 @Balance_After_Dollar,'0',@Credit_Grams,
                 @Balance_Before_Grams,@Balance_After_Grams
                 ,'Add Stones Production',@S_ID,@R_ID,'2','')"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
                            cmd.Parameters.Add("@Credit_Dollar", SqlDbType.NVarChar).Value = Balance_Dollar
                            cmd.Parameters.Add("@Balance_Before_Dollar", SqlDbType.NVarChar).Value = balance_before
                            cmd.Parameters.Add("@Balance_After_Dollar", SqlDbType.NVarChar).Value = Balance_After_Amount
                            cmd.Parameters.Add("@Credit_Grams", SqlDbType.NVarChar).Value = balance_before_dollar
                            cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Balance_Before_gold
                            cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Balance_after_gold
                            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = CStr(CInt(S_ID))
                            cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = T_Barcode.Text

                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                        End If

                    End If
                End If
                ' The stone detail row is inserted whether or not any balance was posted, with
                ' Inventory_ID and Delete_Flag both set to "0".
                sql = " Insert into  Production_Stone_Details (PO_Number, Entry_Date, Modified_By,
Inventory_ID, Barcode, Description,
 Carat, Cut, Clarity, Color, Stones, Stone_Type, Dimensions, Certificate_Number,
            Purchase_Carat, Total_Cost, Selling_Carat, 
                  Total_Selling, Approximate_Weight, Import_Flag, Import_Barcode, 
                Delete_Flag,Sell_Stone_Per_Piece,Add_Cost_Supplier,S_ID )
                    Values (@PO_Number, @Entry_Date, @Modified_By, @Inventory_ID, @Barcode, 
                @Description, @Carat,
                @Cut, @Clarity, @Color, @Stones, @Stone_Type, @Dimensions, @Certificate_Number,
                @Purchase_Carat, @Total_Cost, @Selling_Carat, 
                  @Total_Selling, @Approximate_Weight, 
                    @Import_Flag, @Import_Barcode, @Delete_Flag ,@Sell_Stone_Per_Piece,
                @Add_Cost_Supplier,@S_ID)
    
                "
                cmd = New SqlCommand(sql, con)

                cmd.Parameters.Add("@PO_Number", SqlDbType.NVarChar).Value = PO_ID
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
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
                ' The approximate-weight checkbox is stored as "1" or "0".
                If CB_Approximate_Weight.Checked = True Then
                    cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "1"
                Else
                    cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "0"
                End If
                ' Empty import values are stored as "0" rather than blank.
                If Import_Carat_Flag = "" Then Import_Carat_Flag = "0"
                If Import_Barcode = "" Then Import_Barcode = "0"
                cmd.Parameters.Add("@Import_Flag", SqlDbType.NVarChar).Value = Import_Carat_Flag
                cmd.Parameters.Add("@Import_Barcode", SqlDbType.NVarChar).Value = Import_Barcode
                cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
                ' The supplier id is stored only when the cost is charged to a supplier. Otherwise
                ' it is "0", which the read-back below filters out.
                If CB_S_Add_Cost.Checked = True Then
                    cmd.Parameters.Add("@Add_Cost_Supplier", SqlDbType.NVarChar).Value = "1"
                    cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
                Else
                    cmd.Parameters.Add("@Add_Cost_Supplier", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = "0"
                End If
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' This runs on the same transaction, so it can see the row just inserted.
                ' Added_S_ID takes the first non-deleted supplier id for the barcode. If no row
                ' matches, it keeps its previous value.
                sql = "Select S_ID from Production_Stone_Details where Barcode=@Barcode and S_ID<>0 and delete_flag=0"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
                adp = New SqlDataAdapter(cmd)

                Dim sdr_s_id As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(sdr_s_id)
                If sdr_s_id.Rows.Count > 0 Then
                    Added_S_ID = sdr_s_id.Rows(0).ItemArray(0)
                End If
                ' Added_Import_Flag is set the same way, and only when a non-deleted imported row
                ' exists for the barcode. The value is trimmed because the column may be padded.
                sql = "Select Import_Flag from Production_Stone_Details where Barcode=@Barcode and import_flag=1 and delete_flag=0"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
                adp = New SqlDataAdapter(cmd)

                Dim sdr_Import_Flag As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(sdr_Import_Flag)
                If sdr_Import_Flag.Rows.Count > 0 Then
                    Added_Import_Flag = sdr_Import_Flag.Rows(0).ItemArray(0).trim
                End If

                ' Commit runs only after every posting, the insert and both read-backs succeed, so
                ' a failure at any step leaves nothing written.
                transaction.Commit()

            Catch ex As Exception
                ' Any error from the rollback is swallowed so that the failure flag and the
                ' message are still reached.
                If transaction IsNot Nothing Then
                    Try
                        transaction.Rollback()
                    Catch
                    End Try
                End If
                If con.State = ConnectionState.Open Then con.Close()
                Transaction_Failed = "1"
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Finally
                ' The Finally also closes the connection after a successful commit.
                If con.State = ConnectionState.Open Then con.Close()
            End Try
            ' The grid reloads and the fields clear only on success. After a failure the entered
            ' values stay in place so the user can retry.
            If Transaction_Failed = "0" Then
                Load_Details_Stones()

                Clear_Fields()
            End If
        End If
    End Sub


    ''' <summary>
    ''' "Settings" shows the stone-count input and fills it from the total stone count. "Labor"
    ''' hides the count and relabels the price as per gram. Any other text hides all four controls.
    ''' The supplier lookup then runs on every change.
    ''' </summary>
    Private Sub CB_SERVICE_TYPE_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_SERVICE_TYPE.SelectedIndexChanged
        If CB_SERVICE_TYPE.Text = "Settings" Then
            L_Settings_Stones_Count.Visible = True
            L_Setting_Price_Per_Stone.Text = "Setting Price / Stone"
            T_Settings_Stones_Count.Visible = True
            L_Setting_Price_Per_Stone.Visible = True
            T_Setting_Price_Per_Stone.Visible = True
            T_Settings_Stones_Count.Text = T_Total_Stones.Text
        ElseIf CB_SERVICE_TYPE.Text = "Labor" Then
            L_Settings_Stones_Count.Visible = False
            T_Settings_Stones_Count.Visible = False
            L_Setting_Price_Per_Stone.Text = "Labor Price / Gram"
            L_Setting_Price_Per_Stone.Visible = True
            T_Setting_Price_Per_Stone.Visible = True
        Else
            L_Settings_Stones_Count.Visible = False
            T_Settings_Stones_Count.Visible = False
            L_Setting_Price_Per_Stone.Visible = False
            T_Setting_Price_Per_Stone.Visible = False
        End If

        Check_Service_Supplier_Mapping()
    End Sub
    ''' <summary>
    ''' Sets S_ID and the supplier name shown for the selected service. It uses the first
    ''' non-deleted mapping row if one exists. If not, it uses the main form's default supplier id.
    ''' If that is empty or fails, it clears S_ID and shows the prompt text.
    ''' </summary>
    Sub Check_Service_Supplier_Mapping()
        sql = "Select S_ID,S.Name from Setup_Repair_Services_Mapping Sp, Suppliers S 
            where Service_Type=@Service_Type and S.ID=Sp.S_ID and Sp.Delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Service_Type", SqlDbType.NVarChar).Value = CB_SERVICE_TYPE.Text
        adp = New SqlDataAdapter(cmd)
        Dim sda As New DataTable
        ' Open sits outside the Try, so an error while opening passes to the caller. The Finally
        ' runs only once the connection is open.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(sda)
        Finally
            con.Close()
        End Try
        ' When a service maps to several suppliers, the first returned row is used.
        If sda.Rows.Count > 0 Then
            S_ID = sda.Rows(0).ItemArray(0)
            T_Service_Supplier_Name.Text = sda.Rows(0).ItemArray(1)
        Else
            Try
                ' The default supplier is used only when one is configured. An empty value goes
                ' straight to the prompt state.
                If Frm_Main.Repair_Order_Default_S_ID <> "" Then
                    sql = "Select Name from Suppliers where id=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Frm_Main.Repair_Order_Default_S_ID
                    adp = New SqlDataAdapter(cmd)
                    Dim sda2 As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(sda2)
                    con.Close()
                    ' S_ID is set before the name lookup. If the default supplier has no row,
                    ' Rows(0) throws and the Catch clears S_ID and prompts for a supplier.
                    S_ID = Frm_Main.Repair_Order_Default_S_ID
                    T_Service_Supplier_Name.Text = sda2.Rows(0).ItemArray(0)
                Else
                    S_ID = ""
                    T_Service_Supplier_Name.Text = "Select Supplier"
                End If
            Catch
                ' Any failure in the fallback lookup closes the connection and leaves the form
                ' asking for a supplier.
                If con.State = ConnectionState.Open Then con.Close()
                S_ID = ""
                T_Service_Supplier_Name.Text = "Select Supplier"
            End Try

        End If
    End Sub
    ''' <summary>
    ''' The row is taken from the first selected row, not from the clicked cell. Imported or
    ''' supplier-cost rows can only be deleted and are not loaded into the fields. Other rows are
    ''' loaded, and the buttons are shown unless NoUpdate is "1". Any exception, such as no selected
    ''' row, is swallowed after the connection is closed.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Stones.CellContentClick
        Try
            If DG_Stones.Item("Import_Flag", DG_Stones.SelectedRows(0).Index).Value.ToString.Trim = "1" Or DG_Stones.Item("Add_Cost_Supplier", DG_Stones.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                B_Delete_Row.Visible = True
                B_Add.Visible = False
            Else
                If NoUpdate <> "1" Then
                    B_Delete_Row.Visible = True
                    B_Add.Visible = True
                End If
                T_Carat.Text = DG_Stones.Item("Carat", DG_Stones.SelectedRows(0).Index).Value.ToString
                CB_Cut.Text = DG_Stones.Item("Cut", DG_Stones.SelectedRows(0).Index).Value.ToString
                CB_Clarity.Text = DG_Stones.Item("Clarity", DG_Stones.SelectedRows(0).Index).Value.ToString
                CB_Color.Text = DG_Stones.Item("Color", DG_Stones.SelectedRows(0).Index).Value.ToString
                T_Stones_Count.Text = DG_Stones.Item("Stones", DG_Stones.SelectedRows(0).Index).Value.ToString
                CB_Stone_Name.Text = DG_Stones.Item("Stone_Type", DG_Stones.SelectedRows(0).Index).Value.ToString
                T_Dimensions.Text = DG_Stones.Item("Dimensions", DG_Stones.SelectedRows(0).Index).Value.ToString
                T_Certificate_Number.Text = DG_Stones.Item("Certificate_Number", DG_Stones.SelectedRows(0).Index).Value.ToString
                ' A stored "1" ticks the approximate-weight box, and anything else clears it. This
                ' mirrors how the add handler saves it.
                If DG_Stones.Item("Approximate_Weight", DG_Stones.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                    CB_Approximate_Weight.Checked = True
                Else
                    CB_Approximate_Weight.Checked = False
                End If
                T_Purchase_Price_Carat.Text = DG_Stones.Item("Purchase_Carat", DG_Stones.SelectedRows(0).Index).Value.ToString
                T_Total_Cost.Text = DG_Stones.Item("Total_Cost", DG_Stones.SelectedRows(0).Index).Value.ToString
                T_Selling_Price_Carat.Text = DG_Stones.Item("Selling_Carat", DG_Stones.SelectedRows(0).Index).Value.ToString
                T_Total_Selling.Text = DG_Stones.Item("Total_Selling", DG_Stones.SelectedRows(0).Index).Value.ToString

            End If
        Catch
            Try
                con.Close()
            Catch : End Try
        End Try
    End Sub


End Class
