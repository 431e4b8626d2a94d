' Records production movements for manufacturer accounts, meaning Suppliers rows with
' Manufacturer='1'. A movement is gold, money or counted pieces handed out or taken back, and each
' one is kept in Production_Transactions. Choosing an account in DG_Employees sets S_ID and fills
' DG_Employee_Details through Retrieve_Employee_Details. B_OUT, B_IN and B_Update_Out validate the
' entry fields, open one transaction on the shared connection con and run Trigger_Changes to move
' inventory and the account's balance and statement; they then write the production row and
' commit. Form-level strings such as S_ID, T_ID, Barcode, Out_As_Piece and Converted_Amount carry
' values between these methods, and a connected serial scale feeds T_Weight on a timer.
Imports System.Resources
Imports System.Drawing.Text
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine

Public Class Frm_Operations_Production_Module2
    ''' <summary>
    ''' sql, cmd and adp are reused by every query in the form. con is created once in Load and
    ''' opened and closed around each use, so a method must not leave it open, or the next Open call
    ''' throws.
    ''' </summary>
    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' S_ID is the selected account's Suppliers id, set by a click in DG_Employees or from a detail
    ''' row in B_Update_Out. T_ID is the Production_Transactions id of the clicked detail row or of
    ''' the row just inserted, and it is read by the out update and both slip printers.
    ''' </summary>
    Dim S_ID, T_ID, Barcode, Weight, Total_Weight, Total_Qty As String
    ''' <summary>
    ''' Supplier_Change and Stock_Change are set by the action buttons just before Trigger_Changes
    ''' and pick its branches: OUT and the out update use Deduct/Add, while IN uses Add/Deduct. In
    ''' B_Transfer_Click, locals of the same names hide S_ID1 and S_ID2.
    ''' </summary>
    Dim S_ID1, S_ID2, Funds_Transfer_Source, Safe_Secondary, Funds_Transfer_Target, Supplier_Change, Stock_Change As String
    ''' <summary>
    ''' Filled by Trigger_Changes from the first matching Inventory or Stones_Inventory row.
    ''' Converted_Amount is the gram figure written to the account's gold balance, and
    ''' B_Transfer_Click reuses the same field.
    ''' </summary>
    Dim Carat_Balance, Stones_Balance, Warehouse, Inventory_Id, Gold_Old, QTY_Old, Converted_Amount, CT_Original, Stones_Qty_Original As String
    ''' <summary>
    ''' Gems_Inventory and Out_As_Piece copy the selected description's flags, where "1" means on.
    ''' Stock_Type takes the inventory row's type in Trigger_Changes, or a combo box text in the
    ''' conversion and transfer steps.
    ''' </summary>
    Dim Stock_Type, buffer, Gold_Amount, Money_Amount, Gems_Inventory, Out_As_Piece As String
    ''' <summary>
    ''' BC is the description row's Barcode column; when it is empty the movement has no stock item
    ''' and the row is typed N/A.
    ''' </summary>
    Dim BC As String
    Dim blOpen_C As Boolean
    Dim blOpen_C1 As Boolean
    Dim blRtsEnabled_C As Boolean
    Dim blRtsEnabled_C1 As Boolean
    ''' <summary>
    ''' Opened by Check_Scale_Connectivity, polled by Timer_Scale through
    ''' Load_Balance_Connection_NEW and closed when the form closes.
    ''' </summary>
    Public comPort1 As IO.Ports.SerialPort
    Private Sub DG_Employees_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_Employees.CellContentClick
        Try
            ' Column 1 of the selected grid row is taken as the account id and column 2 as its
            ' display name. With no selected row the index throws and the click is ignored, so
            ' S_ID keeps its earlier value.
            S_ID = DG_Employees.Item(1, DG_Employees.SelectedRows(0).Index).Value.ToString

        Catch
            Exit Sub
        End Try

        Retrieve_Employee_Details()

        ' The actions panel appears only after a successful account pick, and its label is the
        ' text Trigger_Changes later puts into audit remarks.
        P_Employee_Actions.Visible = True
        L_Employee_Name.Text = "Employee: " & DG_Employees.Item(2, DG_Employees.SelectedRows(0).Index).Value.ToString

    End Sub
    ''' <summary>
    ''' Entry_Date holds Now in string form. Each action stamps it once, so all rows written by one
    ''' click carry the same time.
    ''' </summary>
    Dim Entry_Date, Source, A_ID, A_Balance, A_Balance_Before, Balance_Before, Safe_Cheques, Cashier_Cheques, Safe_USD, Safe_Gold, Cashier_Usd, Transfer_Date, WH_ID As String
    Dim WH_Account_USD_Before, WH_Account_USD_After, WH_Account_Cheques_Before, WH_Account_Cheques_After As String

    ''' <summary>
    ''' Every parameter goes to the server as NVarChar text, so numbers and dates travel in their
    ''' string form and SQL Server converts them against the column types. A Nothing value becomes
    ''' an empty string, so no parameter is ever DBNull.
    ''' </summary>
    Private Sub Add_Param(ByVal command As SqlClient.SqlCommand, ByVal name As String, ByVal value As String)
        command.Parameters.Add(name, SqlDbType.NVarChar).Value = If(value, "")
    End Sub

    Private Sub B_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BP_Refresh.Click
        Refresh_Balance()
    End Sub

    Private Sub B_FINISHED_GOODS_Click(sender As Object, e As EventArgs) Handles B_FINISHED_GOODS.Click

        Frm_Operations_Production_Items_Reception.Show()
    End Sub

    ''' <summary>
    ''' Reloads the detail grid for the current account, for example after the date range or filter
    ''' changes; an empty S_ID means no account was chosen yet.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If S_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Select your account first")
        Else
            Retrieve_Employee_Details()
        End If

    End Sub

    Private Sub B_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Close.Click

        Me.Close()

    End Sub
    Private Sub B_Reprint_Slip_Click(sender As Object, e As EventArgs) Handles B_Reprint_Slip.Click
        ' Prints the slip for T_ID, which the last detail-row click or insert set, after a Yes on
        ' a confirmation that defaults to No. Any exception, such as no selected row, is swallowed
        ' and nothing prints.
        If Cls_Other_Functions.LocalizedMsgBox("Do you want to Reprint the Transaction Details ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then

            Try
                If DG_Employee_Details.Item(1, DG_Employee_Details.SelectedRows(0).Index).Value.ToString <> "" Then
                    Print_Prod_Slip()
                End If
            Catch
            End Try

        End If

    End Sub
    ''' <summary>
    ''' Records the out amount for an existing detail row whose Out was still zero. Row values are
    ''' copied back into the entry fields so Trigger_Changes sees the row's description, quantity,
    ''' carat and notes, while the weight is the newly typed out amount. It then makes the same
    ''' inventory and account changes as B_OUT and, in the same transaction, sets Out and out_date
    ''' on row T_ID instead of inserting a new row.
    ''' </summary>
    Private Sub B_Update_Out_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Update_Out.Click
        P_Action.Visible = False

        Entry_Date = Now
        CB_Description.Text = DG_Employee_Details.Item("Description", DG_Employee_Details.SelectedRows(0).Index).Value.ToString
        T_Weight.Text = T_OUT_Updated.Text
        ' Setting CB_Description.Text selects the matching list item, so SelectedItem here is that
        ' description's data row, and its Out_As_Piece flag replaces the one left by earlier
        ' selections.
        Out_As_Piece = CB_Description.SelectedItem("Out_As_Piece").trim

        S_ID = DG_Employee_Details.Item("S_ID", DG_Employee_Details.SelectedRows(0).Index).Value.ToString
        T_Qty.Text = DG_Employee_Details.Item("Qty", DG_Employee_Details.SelectedRows(0).Index).Value.ToString
        T_CARAT.Text = DG_Employee_Details.Item("Carat", DG_Employee_Details.SelectedRows(0).Index).Value.ToString

        T_NOTES.Text = DG_Employee_Details.Item("Notes", DG_Employee_Details.SelectedRows(0).Index).Value.ToString

        If CB_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description is mandatory")
            Exit Sub
        End If

        ' A piece item (Out_As_Piece "1") needs no weight because its weight comes from the
        ' inventory row; every other item needs one. VB's And evaluates both sides.
        If (T_Weight.Text = "" And (Out_As_Piece.Trim <> "1")) Then
            Cls_Other_Functions.LocalizedMsgBox("Gold Amount is mandatory")
            Exit Sub
        End If

        If S_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Account is mandatory")
            Exit Sub
        End If

        If (Out_As_Piece.Trim = "1") And (T_Qty.Text = "") Then
            Cls_Other_Functions.LocalizedMsgBox("Qty is mandatory for this Type")
            Exit Sub
        End If

        ' Money lines carry the amount in Money_Amount and zero gold. For a piece item Gold_Amount
        ' is 0 and the count goes in Qty. Example: stock type 21K with weight 12.5 gives
        ' Gold_Amount "12.5" and Money_Amount "0".
        If CB_Stock_Type.Text = "Money" Then
            Money_Amount = CDbl(T_Weight.Text)
            Gold_Amount = "0"
        Else
            If Out_As_Piece = "1" Then
                Gold_Amount = "0"
            Else
                Gold_Amount = CDbl(T_Weight.Text)
            End If

            Money_Amount = "0"
        End If

        If T_Qty.Text = "" Then
            T_Qty.Text = "0"
        End If
        ' Round-trips through Double to normalise the text, so "02" becomes "2". A non-numeric
        ' quantity throws here, before any transaction is opened.
        T_Qty.Text = CDbl(T_Qty.Text)

        If T_CARAT.Text.Trim <> "" Then
            ' If the normalised text differs from what was typed, for example "2.50" becoming
            ' "2.5", T_CARAT_TextChanged fires and rewrites T_Weight as 0.5. That is the weight
            ' Trigger_Changes then reads.
            T_CARAT.Text = CDbl(T_CARAT.Text)
        End If

        Supplier_Change = "Deduct"
        Stock_Change = "Add"

        ' Trigger_Changes runs all its commands on this transaction. A False result rolls every
        ' change back and exits before the fields are cleared, so the entry can be retried as
        ' typed.
        Dim myTrans As SqlClient.SqlTransaction = Nothing
        con.Open()
        myTrans = con.BeginTransaction()
        Dim Success As Boolean = Trigger_Changes(myTrans)
        If Not Success Then
            Cls_Other_Functions.LocalizedMsgBox("Error and transaction not completed. Need to repeat again!")
            If myTrans IsNot Nothing Then myTrans.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            Exit Sub
        End If

        Dim Total_Amount As String
        If CB_Stock_Type.Text = "Money" Then
            Total_Amount = Money_Amount
        Else
            Total_Amount = Gold_Amount
        End If

        Dim BT As String
        If BC <> "" Then
            If Gems_Inventory.Trim = "1" Then
                BT = "Gems"
            Else
                BT = "Gold"
            End If
        Else
            BT = "N/A"
        End If

        ' The update shares the transaction with the Trigger_Changes work, so a failure here also
        ' rolls back the inventory and account changes. Out is written from T_OUT_Updated.Text as
        ' typed, not from the converted amount.
        Try
            sql = " Update Production_Transactions set Out=@Out , out_date =@Out_Date
            where ID =@ID"

            cmd = New SqlClient.SqlCommand(sql, con)
            Add_Param(cmd, "@Out", T_OUT_Updated.Text)
            Add_Param(cmd, "@Out_Date", Entry_Date)
            Add_Param(cmd, "@ID", T_ID)
            cmd.Transaction = myTrans
            ' ExecuteScalar on an update returns no row; only its effect on the table is used.
            cmd.ExecuteScalar()

            myTrans.Commit()

        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox("Error and transaction not completed. Need to repeat again!")
            If myTrans IsNot Nothing Then myTrans.Rollback()
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try

        ' Clearing the fields and restoring the default description prepares the next entry. The
        ' reloads that follow show the new Out value and the changed account balances.
        CB_Description.Text = ""
        T_Weight.Clear()
        T_CARAT.Clear()
        T_Qty.Clear()

        T_REF_NUMBER.Clear()
        T_NOTES.Clear()
        Barcode = ""

        If Frm_Main.Default_Production_Description <> "" Then
            CB_Description.Text = Frm_Main.Default_Production_Description
        End If
        Retrieve_Employee_Details()
        Refresh_Balance()
        P_Action.Visible = False

    End Sub
    Private Sub B_CANCEL_Click(sender As Object, e As EventArgs) Handles B_CANCEL.Click
        P_Action.Visible = False
    End Sub

    Private Sub B_Transfer_Click(sender As Object, e As EventArgs) Handles B_Transfer.Click
        ' Moves a gold amount from one manufacturer account to another in one transaction, writing
        ' a debit statement row for the source and a credit row for the target. The outer Try
        ' catches failures raised before the transaction exists, such as a non-numeric amount in
        ' the 995 conversion.
        Try
        Entry_Date = Now
        ' SelectedValue is the account ID, or Nothing when no account is selected. VB compares
        ' Nothing equal to "", so the checks below catch both cases.
        Dim S_ID1 As String = CB_FROM_SUPPLIER.SelectedValue
        Dim S_ID2 As String = CB_TO_SUPPPLIER.SelectedValue
        If CB_Transfer_Type.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Stock Type is Mandatory")
            Exit Sub
        End If
        If S_ID1 = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier / Employee From is mandatory")
            Exit Sub
        End If
        If S_ID2 = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier / Employee To is mandatory")
            Exit Sub
        End If

        ' An empty amount becomes 0, so a transfer can post statement rows for zero grams.
        If T_Transfer_Gold.Text = "" Then
            T_Transfer_Gold.Text = "0"

        End If
        Converted_Amount = T_Transfer_Gold.Text
        Stock_Type = CB_Transfer_Type.Text
        ' With the 995 setting on, the amount is scaled by the karat number in the stock type: 18K
        ' with 12 g gives 12*18/23.88 = 9.0452. Silver and Platinum leave without posting
        ' anything, and a type without K is used unscaled.
        If Frm_Main.Prod_Module2_Convert_995 = "1" Then
            If Stock_Type = "Silver" Or Stock_Type = "Platinum" Then
                Exit Sub
            End If
            If Stock_Type <> "" Then
                If Stock_Type.Contains("K") Then
                    Dim Converted_Stock_Type As String = Stock_Type.Replace("K", "")
                    Converted_Amount = (Converted_Amount * CInt(Converted_Stock_Type)) / 23.88
                End If
            End If

        End If

        ' The connection is opened outside the inner Try, so an open failure reaches the outer
        ' handler with no transaction to roll back.
        con.Open()

        ' Start a new transaction
        Dim myTrans As SqlClient.SqlTransaction = con.BeginTransaction()
        Try
            sql = "Select Account_Balance, Account_Balance_Gold From Suppliers where id=@ID "
            cmd = New SqlClient.SqlCommand(sql, con)
            Add_Param(cmd, "@ID", S_ID1)
            cmd.Transaction = myTrans
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            adp.Fill(dt)

            ' Rows(0) throws if the ID has no Suppliers row; the inner handler then rolls back and
            ' shows the message.
            Balance_Before = dt.Rows(0)("Account_Balance")
            Dim Balance_Before_G As String = dt.Rows(0)("Account_Balance_Gold")
            ' The source account's gold balance falls by the converted amount (its debit row) and
            ' the target's rises by it (its credit row). The dollar balance is written back unchanged.
            Dim Balance_Gold_After As String = CDbl(Balance_Before_G) - CDbl(Converted_Amount)
            Dim Balance_Dollar_After As String = Balance_Before

            ' Check and set values
            If Balance_Gold_After.Contains("E") Then Balance_Gold_After = "0"
            If Balance_Dollar_After.Contains("E") Then Balance_Dollar_After = "0"

            sql = "Update Suppliers set account_balance =@Account_Balance, account_balance_Gold =@Account_Balance_Gold  where id= @ID "
            cmd = New SqlClient.SqlCommand(sql, con, myTrans)
            Add_Param(cmd, "@Account_Balance", Balance_Dollar_After)
            Add_Param(cmd, "@Account_Balance_Gold", Balance_Gold_After)
            Add_Param(cmd, "@ID", S_ID1)
            cmd.ExecuteNonQuery()

            sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar, balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) 
            values (@Remarks,@Entry_Date,N'0','0',@Balance_Before_Dollar, @Balance_After_Dollar,@Grams_Amount,'0',@Balance_Before_Grams,@Balance_After_Grams, 'Transfer From' ,@S_ID,'','3')"
            cmd = New SqlClient.SqlCommand(sql, con, myTrans)
            Add_Param(cmd, "@Remarks", "Transfer To Supplier " & CB_TO_SUPPPLIER.Text & " " & T_Transfer_Notes.Text & "   ")
            Add_Param(cmd, "@Entry_Date", Entry_Date)
            Add_Param(cmd, "@Balance_Before_Dollar", Balance_Before)
            Add_Param(cmd, "@Balance_After_Dollar", Balance_Dollar_After)
            Add_Param(cmd, "@Grams_Amount", Converted_Amount)
            Add_Param(cmd, "@Balance_Before_Grams", Balance_Before_G)
            Add_Param(cmd, "@Balance_After_Grams", Balance_Gold_After)
            Add_Param(cmd, "@S_ID", S_ID1)
            cmd.ExecuteNonQuery()

            ' The target is read after the source was updated on the same transaction. If both IDs
            ' are the same account, this read sees the already debited balance.
            sql = "Select Account_Balance, Account_Balance_Gold From Suppliers where id=@ID "
            cmd = New SqlClient.SqlCommand(sql, con, myTrans)
            Add_Param(cmd, "@ID", S_ID2)
            adp = New SqlClient.SqlDataAdapter(cmd)

            Dim dt2 As New DataTable
            adp.Fill(dt2)
            Balance_Before = dt2.Rows(0)("Account_Balance")
            Balance_Before_G = dt2.Rows(0)("Account_Balance_Gold")
            Balance_Gold_After = CDbl(Balance_Before_G) + CDbl(Converted_Amount)
            Balance_Dollar_After = Balance_Before

            If Balance_Gold_After.Contains("E") Then Balance_Gold_After = "0"
            If Balance_Dollar_After.Contains("E") Then Balance_Dollar_After = "0"

            sql = "Update Suppliers set account_balance =@Account_Balance, account_balance_Gold =@Account_Balance_Gold  where id= @ID "

            cmd = New SqlClient.SqlCommand(sql, con, myTrans)
            Add_Param(cmd, "@Account_Balance", Balance_Dollar_After)
            Add_Param(cmd, "@Account_Balance_Gold", Balance_Gold_After)
            Add_Param(cmd, "@ID", S_ID2)
            cmd.ExecuteNonQuery()

            sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar, balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) 
            values (@Remarks,@Entry_Date,'0',N'0', @Balance_Before_Dollar, @Balance_After_Dollar,'0',@Grams_Amount,@Balance_Before_Grams,@Balance_After_Grams, 'Transfer To ' ,@S_ID,'','3')"
            cmd = New SqlClient.SqlCommand(sql, con, myTrans)
            Add_Param(cmd, "@Remarks", "Transfer From Supplier " & CB_FROM_SUPPLIER.Text & " " & T_Transfer_Notes.Text & " ")
            Add_Param(cmd, "@Entry_Date", Entry_Date)
            Add_Param(cmd, "@Balance_Before_Dollar", Balance_Before)
            Add_Param(cmd, "@Balance_After_Dollar", Balance_Dollar_After)
            Add_Param(cmd, "@Grams_Amount", Converted_Amount)
            Add_Param(cmd, "@Balance_Before_Grams", Balance_Before_G)
            Add_Param(cmd, "@Balance_After_Grams", Balance_Gold_After)
            Add_Param(cmd, "@S_ID", S_ID2)
            cmd.ExecuteNonQuery()

            ' Commit happens only after all four writes succeed; any failure rolls back both
            ' balances and both statement rows.
            myTrans.Commit()
        Catch ex As Exception
            myTrans.Rollback() ' Rollback the transaction if any error occurs
            Cls_Other_Functions.LocalizedMsgBox("An error occurred: " & ex.Message)
        Finally
            con.Close() ' Close the connection to the database
        End Try


        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox("An error occurred: " & ex.Message)
        End Try
    End Sub
    Private Sub CB_Stock_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type.SelectedIndexChanged

    End Sub
    Private Sub CB_Description_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Description.SelectedIndexChanged

        Try
            ' Piece items have their weight, stock type and carat set by the inventory row, so
            ' those inputs are disabled. An exception, such as SelectedItem being Nothing, leaves
            ' the controls as they were.
            Out_As_Piece = CB_Description.SelectedItem("Out_As_Piece").trim

            If Out_As_Piece.Trim = "1" Then
                T_Weight.Enabled = False
                CB_Stock_Type.Enabled = False
                T_CARAT.Enabled = False
            Else
                T_Weight.Enabled = True
                CB_Stock_Type.Enabled = True
                T_CARAT.Enabled = True
            End If
        Catch
        End Try

    End Sub

    Private Sub CB_TO_SUPPPLIER_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_TO_SUPPPLIER.SelectedIndexChanged

    End Sub

    Private Sub CB_FROM_SUPPLIER_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_FROM_SUPPLIER.SelectedIndexChanged

    End Sub
    Private Sub T_OUT_Updated_TextChanged(sender As Object, e As EventArgs) Handles T_OUT_Updated.TextChanged

    End Sub

    Private Sub Timer_Scale_Tick(sender As Object, e As EventArgs) Handles Timer_Scale.Tick
        Try
            ' Errors while reading the scale are swallowed so the timer keeps running.
            Load_Balance_Connection_NEW()
        Catch
        End Try
    End Sub

    Private Sub DG_Employee_Details_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_Employee_Details.CellContentClick
        ' Prepares the action panel for the clicked detail row. A row whose Out is already nonzero
        ' shows that value and hides B_Update_Out, while a zero-Out row offers the update. Rows
        ' entered before today never offer it, because Entry_Date's text is compared to Date.Today
        ' through VB's late conversion. A non-numeric Out or no selected row throws and hides the
        ' panel.
        Try
            T_ID = DG_Employee_Details.Item("ID", DG_Employee_Details.SelectedRows(0).Index).Value.ToString
            Dim Out_Amount As String = DG_Employee_Details.Item("OUT", DG_Employee_Details.SelectedRows(0).Index).Value.ToString

            ' Comparing as Double makes "0.00" and "0" both count as zero. Example: Out 4.25 puts
            ' "4.25" in T_OUT_Updated and hides the button.
            If CDbl(DG_Employee_Details.Item("OUT", DG_Employee_Details.SelectedRows(0).Index).Value.ToString) <> CDbl("0") Then
                T_OUT_Updated.Text = DG_Employee_Details.Item("OUT", DG_Employee_Details.SelectedRows(0).Index).Value.ToString
                B_Update_Out.Visible = False
            Else
                B_Update_Out.Visible = True
                T_OUT_Updated.Text = ""
            End If

            If DG_Employee_Details.Item("Entry_Date", DG_Employee_Details.SelectedRows(0).Index).Value.ToString < Date.Today Then
                B_Update_Out.Visible = False
            End If
            P_Action.Visible = True
        Catch
            P_Action.Visible = False
        End Try

    End Sub

    Private Sub T_CARAT_TextChanged(sender As Object, e As EventArgs) Handles T_CARAT.TextChanged
        Try
            ' Carat entry drives the weight at one fifth, so 2.5 carats gives 0.5. Text that does
            ' not convert is ignored, and clearing the box leaves T_Weight unchanged.
            If T_CARAT.Text <> "" Then
                T_Weight.Text = (T_CARAT.Text / 5)


            End If
        Catch
        End Try
    End Sub

    Private Sub B_OUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_OUT.Click
        ' Records a new out line for the selected account. After validation, Trigger_Changes adds
        ' the item to stock and credits the gram or money amount to the account (Stock_Change Add,
        ' Supplier_Change Deduct). A Production_Transactions row with In 0 and the amount in Out
        ' is then inserted on the same transaction.
        Entry_Date = Now
        If CB_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description is mandatory")
            Exit Sub
        End If

        ' Out_As_Piece is the form field set when a description was last selected or typed;
        ' Trigger_Changes reads it again from the selected item.
        If (T_Weight.Text = "" And (Out_As_Piece.Trim() <> "1")) Then
            Cls_Other_Functions.LocalizedMsgBox("Gold Amount is mandatory")
            Exit Sub
        End If

        If S_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Account is mandatory")
            Exit Sub
        End If

        If (Out_As_Piece.Trim = "1") And (T_Qty.Text = "") Then
            Cls_Other_Functions.LocalizedMsgBox("Qty is mandatory for this Type")
            Exit Sub
        End If

        If CB_Stock_Type.Text = "Money" Then
            Money_Amount = CDbl(T_Weight.Text)
            Gold_Amount = "0"
        Else
            If Out_As_Piece = "1" Then
                Gold_Amount = "0"
            Else
                Gold_Amount = CDbl(T_Weight.Text)
            End If

            Money_Amount = "0"
        End If

        If T_Qty.Text = "" Then
            T_Qty.Text = "0"
        End If

        T_Qty.Text = CDbl(T_Qty.Text)
        If T_CARAT.Text <> "" Then
            T_CARAT.Text = CDbl(T_CARAT.Text)
        End If

        Supplier_Change = "Deduct"
        Stock_Change = "Add"

        Dim myTrans As SqlClient.SqlTransaction = Nothing
        con.Open()
        myTrans = con.BeginTransaction()
        Dim Success As Boolean = Trigger_Changes(myTrans)
        If Not Success Then
            Cls_Other_Functions.LocalizedMsgBox("Error and transaction not completed. Need to repeat again!")
            If myTrans IsNot Nothing Then myTrans.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            Exit Sub
        End If

        Dim Total_Amount As String
        ' Chosen after Trigger_Changes because that call can set CB_Stock_Type.Text to the
        ' inventory row's stock type for a piece item. The same text is stored in the new row's
        ' Stock_Type.
        If CB_Stock_Type.Text = "Money" Then
            Total_Amount = Money_Amount
        Else
            Total_Amount = Gold_Amount
        End If

        Dim BT As String
        ' Transaction_Type comes from the description's Barcode column. With a barcode the row is
        ' Gems if the description is a gems item and Gold otherwise; without one it is N/A.
        ' Example: a barcode with Gems_Inventory "1" stores Gems.
        If BC <> "" Then
            If Gems_Inventory.Trim = "1" Then
                BT = "Gems"
            Else
                BT = "Gold"
            End If
        Else
            BT = "N/A"
        End If
        Try
            ' SELECT SCOPE_IDENTITY() after the insert returns the new row's identity as the
            ' scalar result, and CStr turns it into T_ID for printing. A failure here also rolls
            ' back the Trigger_Changes work.
            sql = " Insert Into Production_Transactions (Operation_Day,Transaction_Type,S_ID,Entry_date,Description,[In],Out,Delete_Flag,
Qty,Carat,Reference_Number,Notes,Barcode,Stock_Type,Modified_By,Employee) 
            values 
         (@Operation_Day,@Transaction_Type,@S_ID,@Entry_Date,@Description,'0',@Out,'0',@Qty,@Carat
         ,@Reference_Number,@Notes,@Barcode,@Stock_Type,@Modified_By,@Employee)
          ; SELECT SCOPE_IDENTITY()"

            cmd = New SqlClient.SqlCommand(sql, con)
            Add_Param(cmd, "@Operation_Day", Frm_Main.Operation_Day)
            Add_Param(cmd, "@Transaction_Type", BT)
            Add_Param(cmd, "@S_ID", S_ID)
            Add_Param(cmd, "@Entry_Date", Entry_Date)
            Add_Param(cmd, "@Description", CB_Description.Text)
            Add_Param(cmd, "@Out", Total_Amount)
            Add_Param(cmd, "@Qty", T_Qty.Text)
            Add_Param(cmd, "@Carat", T_CARAT.Text)
            Add_Param(cmd, "@Reference_Number", T_REF_NUMBER.Text)
            Add_Param(cmd, "@Notes", T_NOTES.Text)
            Add_Param(cmd, "@Barcode", Barcode)
            Add_Param(cmd, "@Stock_Type", CB_Stock_Type.Text)
            Add_Param(cmd, "@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            Add_Param(cmd, "@Employee", CB_Employee.Text)
            cmd.Transaction = myTrans
            T_ID = CStr(cmd.ExecuteScalar())
            myTrans.Commit()
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox("Error and transaction not completed. Need to repeat again!")
            If myTrans IsNot Nothing Then myTrans.Rollback()
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try

        ' Printing reads row T_ID back from the database, so it follows the commit and the
        ' connection close.
        If CB_PRINT.Checked = True Then
            Print_Slip()
        End If

        CB_Description.Text = ""

        T_Weight.Clear()
        T_CARAT.Clear()
        T_Qty.Clear()

        T_REF_NUMBER.Clear()
        T_NOTES.Clear()
        Barcode = ""
        If Frm_Main.Default_Production_Description <> "" Then
            CB_Description.Text = Frm_Main.Default_Production_Description
        End If
        Retrieve_Employee_Details()

        Refresh_Balance()
    End Sub
    Public Sub Print_Slip()

        Dim da9 As New SqlClient.SqlDataAdapter
        da9.SelectCommand = New SqlClient.SqlCommand
        da9.SelectCommand.Connection = con
        da9.SelectCommand.CommandText = "select * from 
            Production_Transactions PT, Suppliers S where S.ID=PT.S_ID and PT.ID=@ID   "
        Add_Param(da9.SelectCommand, "@ID", T_ID)
        Dim ds = New DataSet1
        ' The connection is closed at this point, so Fill opens it and closes it again itself.
        da9.Fill(ds, "Z_Prod_Transactions")
        Try
            Using Report As New ReportDocument

                Report.Load(Frm_Main.Crystal_Report & "CR_PROD_Transactions.rpt")
                Report.SetDataSource(ds)
                Report.Refresh()

                Dim printerset As New Printing.PrinterSettings()
                Dim pageset As New PageSettings()
                printerset.PrinterName = Frm_Main.Printer_Orders_1
                Report.PrintToPrinter(printerset, pageset, False)

                If Not Report Is Nothing Then
                    Report.Dispose()
                    Report.Close()

                End If
            End Using
        Catch
        End Try
    End Sub
    Public Sub Retrieve_Employee_Details()
        ' Fills DG_Employee_Details with the account's non-deleted rows between the two picker
        ' dates, optionally narrowed to one stock type and to rows whose In and Out differ. It
        ' then sums In and Out under the same filter into the total boxes. Percentage per row is
        ' the loss against In: In 10 with Out 9.5 gives 5, and In 0 gives 0 with no division.
        T_Total_In.Clear()
        T_Total_Out.Clear()
        T_Total_Diff.Clear()

        sql = " Select ID,Entry_Date,Description,[IN] ,OUT,Qty,Stock_Type,
            Reference_Number,Notes,
            Transaction_Type,
            case [IN] when 0 then 0 ELSE ([IN]-OUT)*100/[IN] End as [Percentage],S_ID,Carat,Employee 
                      From Production_Transactions
                Where S_ID =@S_ID and Delete_Flag='0' and Entry_Date between @Date_From 
                    and @Date_To "

        ' The @Stock_Type parameter is always added below, but the query only references it when
        ' this clause is appended.
        If CB_Filter_Type.Text <> "" Then
            sql += " and Stock_Type= @Stock_Type "
        End If

        If CB_Skip_In_Out.Checked = True Then
            sql += " and OUT <> [IN] "
        End If

        sql += "Order by ID asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        Add_Param(cmd, "@S_ID", S_ID)
        ' The picker text plus start-of-day and end-of-day times makes an inclusive range covering
        ' whole days.
        Add_Param(cmd, "@Date_From", DTP_From.Text & " 00:00:00 AM ")
        Add_Param(cmd, "@Date_To", DTP_TO.Text & " 11:59:59 PM")
        Add_Param(cmd, "@Stock_Type", CB_Filter_Type.Text)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        ' ExecuteNonQuery runs the select once and discards its rows; Fill runs it again and loads
        ' the table, reusing the connection left open here.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Employee_Details.DataSource = dt
        ' Formatting and hiding use fixed column positions as well as names, so reordering the
        ' select list changes which columns these lines affect.
        DG_Employee_Details.Columns(4).DefaultCellStyle.Format = "N2"
        DG_Employee_Details.Columns(5).DefaultCellStyle.Format = "N2"
        DG_Employee_Details.Columns("Percentage").DefaultCellStyle.Format = "N2"
        DG_Employee_Details.Columns(1).Visible = False
        DG_Employee_Details.Columns("S_ID").Visible = False
        DG_Employee_Details.Columns("Carat").Visible = False

        sql = " Select Sum([IN] ) ,Sum(OUT),Sum([IN] ) - Sum(OUT)   From Production_Transactions
                Where S_ID =@S_ID and Delete_Flag='0'  and Entry_Date between @Date_From 
                    and @Date_To "

        If CB_Skip_In_Out.Checked = True Then
            sql += " and OUT <> [IN] "
        End If
        If CB_Filter_Type.Text <> "" Then
            sql += " and Stock_Type= @Stock_Type "
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        Add_Param(cmd, "@S_ID", S_ID)
        Add_Param(cmd, "@Date_From", DTP_From.Text & " 00:00:00 AM")
        Add_Param(cmd, "@Date_To", DTP_TO.Text & " 11:59:59 PM")
        Add_Param(cmd, "@Stock_Type", CB_Filter_Type.Text)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()

        T_Total_Diff.Text = "0"
        Try

            ' With no matching rows the sums are NULL. Converting DBNull to text throws, so the
            ' rest is skipped and the boxes keep empty In and Out with a difference of "0".
            T_Total_In.Text = dt2.Rows(0).ItemArray(0)
            T_Total_Out.Text = dt2.Rows(0).ItemArray(1)
            T_Total_Diff.Text = dt2.Rows(0).ItemArray(2)
        Catch
        End Try
        Try

            ' Loss percentage is the difference over In, times 100: In 50 with Out 48 gives 4.
            ' When the difference is 0, the percentage box keeps its previous text.
            If T_Total_Diff.Text <> 0 Then T_Total_Loss_Percentage.Text = Math.Round((T_Total_Diff.Text / T_Total_In.Text) * 100, 2)
        Catch
        End Try

    End Sub

    Private Sub B_IN_Click(sender As Object, e As EventArgs) Handles B_IN.Click
        ' Handles material coming back, the reverse of B_OUT. Trigger_Changes takes the item out
        ' of stock and debits the gram or money amount from the account (Stock_Change Deduct,
        ' Supplier_Change Add). A row with the amount in In and Out 0 is then inserted on the same
        ' transaction and, if chosen, printed with Print_Prod_Slip.
        Entry_Date = Now
        If CB_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description is mandatory")
            Exit Sub
        End If

        If (T_Weight.Text = "" And (Out_As_Piece.Trim() <> "1")) Then
            Cls_Other_Functions.LocalizedMsgBox("Gold Amount is mandatory")
            Exit Sub
        End If

        If S_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Account is mandatory")
            Exit Sub
        End If
        If (Out_As_Piece.Trim = "1") And (T_Qty.Text = "") Then
            Cls_Other_Functions.LocalizedMsgBox("Qty is mandatory for this Type")
            Exit Sub
        End If


        If CB_Stock_Type.Text = "Money" Then
            Money_Amount = CDbl(T_Weight.Text)
            Gold_Amount = "0"
        Else
            If Out_As_Piece = "1" Then
                Gold_Amount = "0"
            Else
                Gold_Amount = CDbl(T_Weight.Text)
            End If
            Money_Amount = "0"
        End If


        If T_Qty.Text = "" Then
            T_Qty.Text = "0"
        End If
        T_Qty.Text = CDbl(T_Qty.Text)

        If T_CARAT.Text <> "" Then
            T_CARAT.Text = CDbl(T_CARAT.Text)
        End If

        ' These two settings are the reverse of B_OUT's and select the opposite branches in
        ' Trigger_Changes.
        Supplier_Change = "Add"
        Stock_Change = "Deduct"
        Dim myTrans As SqlClient.SqlTransaction = Nothing
        con.Open()
        myTrans = con.BeginTransaction()
        Dim Success As Boolean = Trigger_Changes(myTrans)
        If Not Success Then
            Cls_Other_Functions.LocalizedMsgBox("Error and transaction not completed. Need to repeat again!")
            If myTrans IsNot Nothing Then myTrans.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            Exit Sub
        End If

        Dim Total_Amount As String
        If CB_Stock_Type.Text = "Money" Then
            Total_Amount = Money_Amount
        Else
            Total_Amount = Gold_Amount
        End If

        Dim BT As String
        If BC <> "" Then
            If Gems_Inventory.Trim = "1" Then
                BT = "Gems"
            Else
                BT = "Gold"
            End If
        Else
            BT = "N/A"
        End If

        Try
            sql = " Insert Into Production_Transactions (Operation_Day,Transaction_Type,S_ID,Entry_date,Description,[In],Out,Delete_Flag
        ,Qty,Carat,Reference_Number,Notes,Modified_by,Barcode,Stock_Type,Employee) 
            values 
         (@Operation_Day,@Transaction_Type,@S_ID,@Entry_Date,@Description,@In,'0','0',
         @Qty, @Carat,@Reference_Number,@Notes,@Modified_By,@Barcode,@Stock_Type,@Employee)
        ; SELECT SCOPE_IDENTITY()"

            cmd = New SqlClient.SqlCommand(sql, con)
            Add_Param(cmd, "@Operation_Day", Frm_Main.Operation_Day)
            Add_Param(cmd, "@Transaction_Type", BT)
            Add_Param(cmd, "@S_ID", S_ID)
            Add_Param(cmd, "@Entry_Date", Entry_Date)
            Add_Param(cmd, "@Description", CB_Description.Text)
            Add_Param(cmd, "@In", Total_Amount)
            Add_Param(cmd, "@Qty", T_Qty.Text)
            Add_Param(cmd, "@Carat", T_CARAT.Text)
            Add_Param(cmd, "@Reference_Number", T_REF_NUMBER.Text)
            Add_Param(cmd, "@Notes", T_NOTES.Text)
            Add_Param(cmd, "@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            Add_Param(cmd, "@Barcode", Barcode)
            Add_Param(cmd, "@Stock_Type", CB_Stock_Type.Text)
            Add_Param(cmd, "@Employee", CB_Employee.Text)
            cmd.Transaction = myTrans
            T_ID = CStr(cmd.ExecuteScalar())
            myTrans.Commit()
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox("Error and transaction not completed. Need to repeat again!")
            If myTrans IsNot Nothing Then myTrans.Rollback()
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try

        If CB_PRINT.Checked = True Then
            Print_Prod_Slip()
        End If

        CB_Description.Text = ""

        T_Weight.Clear()
        T_Qty.Clear()

        T_REF_NUMBER.Clear()
        T_NOTES.Clear()
        T_CARAT.Clear()
        Barcode = ""
        If Frm_Main.Default_Production_Description <> "" Then
            CB_Description.Text = Frm_Main.Default_Production_Description
        End If
        Retrieve_Employee_Details()

        Refresh_Balance()
    End Sub

    Public Sub Print_Prod_Slip()

        Dim da9 As New SqlClient.SqlDataAdapter
        da9.SelectCommand = New SqlClient.SqlCommand
        da9.SelectCommand.Connection = con
        da9.SelectCommand.CommandText = "Select * from 
            Production_Transactions PT, Suppliers S where S.ID=PT.S_ID And PT.ID=@ID  "
        Add_Param(da9.SelectCommand, "@ID", T_ID)
        Dim ds = New DataSet1
        da9.Fill(ds, "Z_Prod_Transactions")
        Try
            Using Report As New ReportDocument

                Report.Load(Frm_Main.Crystal_Report & "CR_PROD_Transactions.rpt")
                Report.SetDataSource(ds)
                Report.Refresh()

                Dim printerset As New Printing.PrinterSettings()
                Dim pageset As New PageSettings()
                printerset.PrinterName = Frm_Main.Printer_Orders_1
                Report.PrintToPrinter(printerset, pageset, False)

                If Not Report Is Nothing Then
                    Report.Dispose()
                    Report.Close()

                End If
            End Using
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Applies the stock and account side of one production line on the caller's open transaction
    ''' and reports whether all of it ran; the caller commits or rolls back. With a description
    ''' barcode it adjusts the first matching Inventory row, or the Stones_Inventory row for gems,
    ''' and writes an audit row. It then converts the weight to grams, updates the account's
    ''' balances and writes a Supplier_Statement row. It returns False on a bad description, a
    ''' missing stock row, a Silver or Platinum conversion, or any exception.
    ''' </summary>
    Public Function Trigger_Changes(transaction As SqlClient.SqlTransaction) As Boolean


        Dim Success As Boolean = False
        Try
            ' SelectedValue is the Barcode column through ValueMember, and SelectedItem is the
            ' chosen description's DataRowView. With no selection SelectedItem is Nothing, so
            ' indexing it throws and the method stops before touching the database.
            Barcode = CB_Description.SelectedValue
            Gems_Inventory = CB_Description.SelectedItem("Gems_Inventory").trim
            Out_As_Piece = CB_Description.SelectedItem("Out_As_Piece").trim

            BC = CB_Description.SelectedItem("Barcode")

        Catch
            Cls_Other_Functions.LocalizedMsgBox("Wrong Description Provided, Stock and Employee Statement will not be updated")
            Return Success
        End Try

        Try

            ' An empty barcode, or Nothing, which VB compares equal to "", skips all inventory
            ' work; only the account is changed, using the typed weight.
            If Barcode <> "" Then
                If Gems_Inventory <> "1" Then
                    ' Only non-deleted Purchase Order rows in the warehouse shown in CB_Warehouse
                    ' count, and the lowest ID is used when several rows share the barcode.
                    sql = " Select Qty,G_Weight_Gold,Warehouse,ID,G_Stock_Type from Inventory 
           where delete_flag='0' and Inventory_Type ='Purchase Order' and
            Barcode=@Barcode and
            Warehouse=@Warehouse order by id asc "

                    cmd = New SqlClient.SqlCommand(sql, con)
                    Add_Param(cmd, "@Barcode", Barcode)
                    Add_Param(cmd, "@Warehouse", CB_Warehouse.Text)
                    adp = New SqlClient.SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    If dt.Rows.Count = 0 Then
                        Cls_Other_Functions.LocalizedMsgBox("The Barcode behind this Stock no longer exists")
                        Return False
                    End If

                    QTY_Old = dt.Rows(0)("Qty")
                    Gold_Old = dt.Rows(0)("G_Weight_Gold")
                    Warehouse = dt.Rows(0)("Warehouse")
                    Inventory_Id = dt.Rows(0)("ID")
                    Stock_Type = dt.Rows(0)("G_Stock_Type")
                    ' Add raises stock: quantity 5 plus 2 gives 7. For a weighed item the weight
                    ' grows by the typed amount, so 100.5 plus 3.25 gives 103.75. A piece item
                    ' keeps its stored weight and pushes its stock type into CB_Stock_Type.
                    If Stock_Change = "Add" Then
                        If T_Qty.Text = "" Then
                            T_Qty.Text = "0"
                        End If

                        ' CInt rounds a fractional quantity to the nearest whole number, to even
                        ' on .5, so 2.5 counts as 2.
                        Dim Temp_Qty As String = CInt(QTY_Old) + CInt(T_Qty.Text)

                        If Out_As_Piece.Trim = "1" Then
                            Total_Weight = dt.Rows(0)("G_Weight_Gold")
                            CB_Stock_Type.Text = Stock_Type
                        Else
                            Total_Weight = CDbl(Gold_Old) + CDbl(T_Weight.Text)
                        End If

                        sql = " Update Inventory set  QTY=@QTY,G_Weight_Gold=@G_Weight_Gold  Where Id =@ID "
                        cmd = New SqlClient.SqlCommand(sql, con)
                        Add_Param(cmd, "@QTY", Temp_Qty)
                        Add_Param(cmd, "@G_Weight_Gold", Total_Weight)
                        Add_Param(cmd, "@ID", Inventory_Id)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        ' Remarks take the form "Source#Employee: name-Ref#ref-notes", or
                        ' "Source#Employee: name-notes" when there is no reference number.
                        Dim Remarks As String = T_NOTES.Text
                        If T_REF_NUMBER.Text <> "" Then
                            Remarks = "Ref#" & T_REF_NUMBER.Text & "-" & T_NOTES.Text
                        End If
                        Remarks = "Source#" & L_Employee_Name.Text & "-" & Remarks
                        Dim Audit_Weight As String
                        ' The audit row's own weight is the typed weight for a weighed item and
                        ' the stored weight for a piece item; Weight_Gold and Stock_Qty hold the
                        ' new totals.
                        If Out_As_Piece.Trim = "1" Then
                            Audit_Weight = Total_Weight
                        Else
                            Audit_Weight = T_Weight.Text
                        End If
                        sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,
                Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,@Remarks,@Barcode,@Description,
                @Qty,@G_Weight_Gold,
                @Entry_Date,'Prod Inventory Add',@Weight_Gold,@Stock_Qty )"

                        cmd = New SqlClient.SqlCommand(sql, con)
                        Add_Param(cmd, "@Warehouse", Warehouse)
                        Add_Param(cmd, "@Employee", Frm_Login.T_USER.Text)
                        Add_Param(cmd, "@Remarks", Remarks)
                        Add_Param(cmd, "@Barcode", Barcode)
                        Add_Param(cmd, "@Description", CB_Description.Text)
                        Add_Param(cmd, "@Qty", T_Qty.Text)
                        Add_Param(cmd, "@G_Weight_Gold", Audit_Weight)
                        Add_Param(cmd, "@Entry_Date", Entry_Date)
                        Add_Param(cmd, "@Weight_Gold", Total_Weight)
                        Add_Param(cmd, "@Stock_Qty", Temp_Qty)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                    ElseIf Stock_Change = "Deduct" Then
                        If Gems_Inventory <> "1" Then

                            If T_Qty.Text = "" Then
                                T_Qty.Text = "0"
                            End If

                            ' Deduct lowers stock the same way: 7 minus 2 gives 5, and for a
                            ' weighed item 103.75 minus 3.25 gives 100.5.
                            Dim Temp_Qty As String = CInt(QTY_Old) - CInt(T_Qty.Text)

                            If Out_As_Piece.Trim = "1" Then
                                Total_Weight = dt.Rows(0)("G_Weight_Gold")
                                CB_Stock_Type.Text = Stock_Type
                            Else
                                Total_Weight = CDbl(Gold_Old) - CDbl(T_Weight.Text)
                            End If

                            sql = " Update Inventory set  QTY=@QTY,G_Weight_Gold=@G_Weight_Gold  Where Id =@ID"
                            cmd = New SqlClient.SqlCommand(sql, con)
                            Add_Param(cmd, "@QTY", Temp_Qty)
                            Add_Param(cmd, "@G_Weight_Gold", Total_Weight)
                            Add_Param(cmd, "@ID", Inventory_Id)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()

                            Dim Remarks As String = T_NOTES.Text
                            If T_REF_NUMBER.Text <> "" Then
                                Remarks = "Ref#" & T_REF_NUMBER.Text & "-" & T_NOTES.Text
                            End If
                            Remarks = "Source#" & L_Employee_Name.Text & "-" & Remarks
                            sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description, Qty, G_Weight_Gold,
                    Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,@Remarks,@Barcode,
                    @Description,@Qty, @G_Weight_Gold,
                    @Entry_Date,'Prod Inventory Deduct',@Weight_Gold,@Stock_Qty )"
                            cmd = New SqlClient.SqlCommand(sql, con)
                            Add_Param(cmd, "@Warehouse", Warehouse)
                            Add_Param(cmd, "@Employee", Frm_Login.T_USER.Text)
                            Add_Param(cmd, "@Remarks", Remarks)
                            Add_Param(cmd, "@Barcode", Barcode)
                            Add_Param(cmd, "@Description", CB_Description.Text)
                            ' The audit row records the movement with a leading minus, so a typed
                            ' 3.25 is logged as -3.25.
                            Add_Param(cmd, "@Qty", "-" & T_Qty.Text)
                            Add_Param(cmd, "@G_Weight_Gold", "-" & T_Weight.Text)
                            Add_Param(cmd, "@Entry_Date", Entry_Date)
                            Add_Param(cmd, "@Weight_Gold", Total_Weight)
                            Add_Param(cmd, "@Stock_Qty", Temp_Qty)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()


                        End If

                    End If
                Else
                    'Gems Inventory deduction and audit 
                    sql = " select   ID,Carat,  Stones_Qty,Warehouse
                    from Stones_Inventory  
                 where Barcode=@Barcode and delete_flag='0' and
            Warehouse=@Warehouse order by id asc"
                    ' If no Stones_Inventory row matches, Rows(0) below throws, and the outer
                    ' handler shows the error and returns False.
                    cmd = New SqlClient.SqlCommand(sql, con)
                    Add_Param(cmd, "@Barcode", Barcode)
                    Add_Param(cmd, "@Warehouse", CB_Warehouse.Text)
                    adp = New SqlClient.SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    CT_Original = dt.Rows(0)("Carat")
                    Stones_Qty_Original = dt.Rows(0)("Stones_Qty")
                    Inventory_Id = dt.Rows(0)("ID")
                    Warehouse = dt.Rows(0)("Warehouse")

                    If T_Qty.Text = "" Then
                        T_Qty.Text = "0"
                    End If
                    ' Without a carat figure, the carats are derived as five times the weight:
                    ' weight 0.4 gives 2. Setting T_CARAT fires T_CARAT_TextChanged, which writes
                    ' 2/5 = 0.4 back into T_Weight. When both boxes are empty, both become 0.
                    If T_CARAT.Text = "" Then
                        If T_Weight.Text = "" Then
                            T_Weight.Text = "0"
                            T_CARAT.Text = "0"
                        Else
                            T_CARAT.Text = T_Weight.Text * 5
                        End If
                    End If

                    ' Add grows the stone row: 10 carats and 20 stones plus 2 carats and 3 stones
                    ' give 12 and 23. The audit row is written before the update, both on the
                    ' transaction, and stores the employee label as Description.
                    If Stock_Change = "Add" Then
                        Carat_Balance = (CDbl(T_CARAT.Text) + CDbl(CT_Original))
                        Stones_Balance = (CDbl(T_Qty.Text) + CDbl(Stones_Qty_Original))

                        sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
                        cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = L_Employee_Name.Text
                        cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Prod Inventory Add"
                        cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = T_CARAT.Text
                        cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = T_Qty.Text
                        cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Carat_Balance
                        cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Balance
                        cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = Warehouse

                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        sql = "Update Stones_Inventory set Carat=@Carat, Stones_Qty=@Stones_Qty
                  where id =@ID"

                        cmd = New SqlClient.SqlCommand(sql, con)
                        Add_Param(cmd, "@Carat", Carat_Balance)
                        Add_Param(cmd, "@Stones_Qty", Stones_Balance)
                        Add_Param(cmd, "@ID", Inventory_Id)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    ElseIf Stock_Change = "Deduct" Then
                        ' VB converts the string operands for the subtraction, so "10" minus "2"
                        ' gives 8. The audit row logs the movement with a minus sign, such as -2.
                        Carat_Balance = (CT_Original - T_CARAT.Text)
                        Stones_Balance = (Stones_Qty_Original - T_Qty.Text)

                        sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
                        cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = L_Employee_Name.Text
                        cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Prod Inventory Deduct"
                        cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = "-" & T_CARAT.Text
                        cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = "-" & T_Qty.Text
                        cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Carat_Balance
                        cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Balance
                        cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = Warehouse
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        sql = "Update Stones_Inventory set Carat=@Carat, Stones_Qty=@Stones_Qty
                  where id =@ID  "

                        cmd = New SqlClient.SqlCommand(sql, con)
                        Add_Param(cmd, "@Carat", Carat_Balance)
                        Add_Param(cmd, "@Stones_Qty", Stones_Balance)
                        Add_Param(cmd, "@ID", Inventory_Id)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                    End If
                End If
            End If

            ' This is the gram amount for the account. A piece item uses its stored weight times
            ' the count, so 2.5 and 4 give 10; any other item uses the typed weight.
            If Out_As_Piece.Trim = "1" Then
                Converted_Amount = Total_Weight * T_Qty.Text
            Else
                Converted_Amount = T_Weight.Text
            End If
            If Frm_Main.Prod_Module2_Convert_995 = "1" Then

                ' The karat comes from the Stock_Type field: the inventory row's G_Stock_Type for a
                ' stock piece (set above), the type picked in CB_Stock_Type for a line by
                ' description (no barcode), as TRANSFER takes its own type box.
                If Barcode = "" Then Stock_Type = CB_Stock_Type.Text
                ' Silver and Platinum end the method with False, so with the setting on, the
                ' caller also rolls back the inventory change already made above.
                If Stock_Type = "Silver" Or Stock_Type = "Platinum" Then
                    Return False
                End If
                ' Types containing K are scaled by their number: 21K with 10 g gives 10*21/23.88 =
                ' 8.794. Other types are left as is, except gems items, which use 18, so 10
                ' becomes 7.538.
                If Stock_Type <> "" Then
                    If Stock_Type.Contains("K") Then
                        Dim Converted_Stock_Type As String = Stock_Type.Replace("K", "")
                        Converted_Amount = (Converted_Amount * CInt(Converted_Stock_Type)) / 23.88
                    Else
                        If Gems_Inventory = "1" Then
                            Converted_Amount = (Converted_Amount * 18) / 23.88
                        End If
                    End If

                End If
            End If
            ' Add is B_IN's branch. A money line lowers the dollar balance by the typed amount and
            ' keeps gold; any other line lowers the gold balance by Converted_Amount. Example: a
            ' gold balance of 50 and 8.794 converted grams leave 41.206, logged as Debit_Grams
            ' under PRODUCTION IN.
            If Supplier_Change = "Add" Then
                sql = "Select Account_Balance, Account_Balance_Gold From Suppliers where id=@ID "
                cmd = New SqlClient.SqlCommand(sql, con)
                Add_Param(cmd, "@ID", S_ID)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt2 As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt2)
                ' Rows(0) throws if S_ID has no Suppliers row, and the method then returns False.
                Balance_Before = dt2.Rows(0)("Account_Balance")
                Dim Balance_Before_G As String = dt2.Rows(0)("Account_Balance_Gold")


                Dim Balance_Gold_After As String
                Dim Balance_Dollar_After As String
                If CB_Stock_Type.Text = "Money" Then
                    Balance_Gold_After = Balance_Before_G
                    Balance_Dollar_After = Balance_Before - T_Weight.Text
                Else
                    Balance_Gold_After = Balance_Before_G - Converted_Amount
                    Balance_Dollar_After = Balance_Before
                End If

                ' A Double whose string form contains E is in scientific notation. Such results,
                ' for example 0.3-0.1-0.2 giving -2.77555756156289E-17, are written as 0 instead
                ' of that text.
                If Balance_Gold_After.Contains("E") Then Balance_Gold_After = "0"
                If Balance_Dollar_After.Contains("E") Then Balance_Dollar_After = "0"
                sql = "Update Suppliers set  account_balance =@Account_Balance,account_balance_Gold =@Account_Balance_Gold  where id= @ID "
                cmd = New SqlClient.SqlCommand(sql, con)
                Add_Param(cmd, "@Account_Balance", Balance_Dollar_After)
                Add_Param(cmd, "@Account_Balance_Gold", Balance_Gold_After)
                Add_Param(cmd, "@ID", S_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                If CB_Stock_Type.Text = "Money" Then
                    sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,
                balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) 
            values 
         (@Remarks,@Entry_Date,@Dollar_Amount,'0',@Balance_Before_Dollar,
         @Balance_After_Dollar,'0','0',@Balance_Before_Grams,@Balance_After_Grams,
         'PRODUCTION IN' ,@S_ID,'','3')"
                Else
                    ' In the non-money statement row both dollar columns take the balance before,
                    ' which equals the after value because the dollar balance does not move on
                    ' this path.
                    sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,
                balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) 
            values 
         (@Remarks,@Entry_Date,'0','0',@Balance_Before_Dollar,
         @Balance_Before_Dollar,@Grams_Amount,'0',@Balance_Before_Grams,@Balance_After_Grams,
         'PRODUCTION IN' ,@S_ID,'','3')"
                End If


                cmd = New SqlClient.SqlCommand(sql, con)
                Add_Param(cmd, "@Remarks", CB_Description.Text)
                Add_Param(cmd, "@Entry_Date", Entry_Date)
                ' Both amount parameters are always added, and each statement text uses only the
                ' one its columns need.
                Add_Param(cmd, "@Dollar_Amount", T_Weight.Text)
                Add_Param(cmd, "@Grams_Amount", Converted_Amount)
                Add_Param(cmd, "@Balance_Before_Dollar", Balance_Before)
                Add_Param(cmd, "@Balance_After_Dollar", Balance_Dollar_After)
                Add_Param(cmd, "@Balance_Before_Grams", Balance_Before_G)
                Add_Param(cmd, "@Balance_After_Grams", Balance_Gold_After)
                Add_Param(cmd, "@S_ID", S_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

            ElseIf Supplier_Change = "Deduct" Then
                ' Deduct is the branch for B_OUT and B_Update_Out. A money line raises the dollar
                ' balance, and any other line raises the gold balance by Converted_Amount: 50 plus
                ' 8.794 gives 58.794, logged as Credit_Grams under PRODUCTION OUT.
                sql = "Select Account_Balance, Account_Balance_Gold From Suppliers where id=@ID "
                cmd = New SqlClient.SqlCommand(sql, con)
                Add_Param(cmd, "@ID", S_ID)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt2 As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt2)
                Balance_Before = dt2.Rows(0)("Account_Balance")
                Dim Balance_Before_G As String = dt2.Rows(0)("Account_Balance_Gold")

                Dim Balance_Gold_After As String
                Dim Balance_Dollar_After As String
                If CB_Stock_Type.Text = "Money" Then
                    Balance_Before_G = dt2.Rows(0)("Account_Balance_Gold")
                    Balance_Gold_After = Balance_Before_G
                    Balance_Dollar_After = CDbl(Balance_Before) + CDbl(T_Weight.Text)
                Else
                    Balance_Before_G = dt2.Rows(0)("Account_Balance_Gold")
                    Balance_Gold_After = CDbl(Balance_Before_G) + CDbl(Converted_Amount)
                    Balance_Dollar_After = Balance_Before
                End If

                If Balance_Gold_After.Contains("E") Then Balance_Gold_After = "0"
                If Balance_Dollar_After.Contains("E") Then Balance_Dollar_After = "0"
                sql = "Update Suppliers set  account_balance =@Account_Balance, account_balance_Gold =@Account_Balance_Gold  where id= @ID "
                cmd = New SqlClient.SqlCommand(sql, con)
                Add_Param(cmd, "@Account_Balance", Balance_Dollar_After)
                Add_Param(cmd, "@Account_Balance_Gold", Balance_Gold_After)
                Add_Param(cmd, "@ID", S_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                If CB_Stock_Type.Text = "Money" Then
                    sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,
                balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) 
            values 
         (@Remarks,@Entry_Date,'0',@Dollar_Amount,@Balance_Before_Dollar,
         @Balance_After_Dollar,'0','0',@Balance_Before_Grams,@Balance_After_Grams,
         'PRODUCTION OUT' ,@S_ID,'','3')"
                Else
                    sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,
                balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) 
            values 
         (@Remarks,@Entry_Date,'0','0',@Balance_Before_Dollar,
         @Balance_After_Dollar,'0',@Grams_Amount,@Balance_Before_Grams,@Balance_After_Grams,
         'PRODUCTION OUT' ,@S_ID,'','3')"
                End If
                cmd = New SqlClient.SqlCommand(sql, con)
                Add_Param(cmd, "@Remarks", CB_Description.Text)
                Add_Param(cmd, "@Entry_Date", Entry_Date)
                Add_Param(cmd, "@Dollar_Amount", T_Weight.Text)
                Add_Param(cmd, "@Grams_Amount", Converted_Amount)
                Add_Param(cmd, "@Balance_Before_Dollar", Balance_Before)
                Add_Param(cmd, "@Balance_After_Dollar", Balance_Dollar_After)
                Add_Param(cmd, "@Balance_Before_Grams", Balance_Before_G)
                Add_Param(cmd, "@Balance_After_Grams", Balance_Gold_After)
                Add_Param(cmd, "@S_ID", S_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

            End If


            ' Success is set only after the whole path ran. Any exception above, including a
            ' missing row, shows its message and leaves Success False for the caller to roll back.
            Success = True
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox("An error occurred: " & ex.Message)
            Success = False
        Finally

        End Try

        Return Success
    End Function
    Public Sub Check_Scale_Connectivity()
        ' Opens the serial port named in the main form's settings and applies baud rate, data
        ' bits, parity, stop bits and handshake from the same settings. It then starts Timer_Scale
        ' to poll the port. Any exception marks the main form's label Balance Not-Connected, and
        ' the timer is not started.
        Try
            comPort1 = My.Computer.Ports.OpenSerialPort(Frm_Main.Com_Port)
            blOpen_C1 = comPort1.IsOpen
            blRtsEnabled_C1 = comPort1.RtsEnable
            ' ReadTimeout is 90000 ms, but the timer path reads with ReadExisting, which returns
            ' buffered data without waiting.
            comPort1.ReadTimeout = 90000
            comPort1.BaudRate = Frm_Main.BaudRate
            comPort1.DataBits = Frm_Main.DataBits
            ' Parity text other than None, Even, Odd or Space maps to Mark. Unmatched stop bit or
            ' handshake text leaves the port's current setting.
            If Frm_Main.Parity = "None" Then
                comPort1.Parity = IO.Ports.Parity.None
            ElseIf Frm_Main.Parity = "Even" Then
                comPort1.Parity = IO.Ports.Parity.Even
            ElseIf Frm_Main.Parity = "Odd" Then
                comPort1.Parity = IO.Ports.Parity.Odd
            ElseIf Frm_Main.Parity = "Space" Then
                comPort1.Parity = IO.Ports.Parity.Space
            Else
                comPort1.Parity = IO.Ports.Parity.Mark
            End If

            If Frm_Main.StopBits = "None" Then
                comPort1.StopBits = IO.Ports.StopBits.None
            ElseIf Frm_Main.StopBits = "One" Then
                comPort1.StopBits = IO.Ports.StopBits.One
            ElseIf Frm_Main.StopBits = "OnePointFive" Then
                comPort1.StopBits = IO.Ports.StopBits.OnePointFive
            ElseIf Frm_Main.StopBits = "Two" Then
                comPort1.StopBits = IO.Ports.StopBits.Two
            End If

            If Frm_Main.Handshake = "None" Then
                comPort1.Handshake = IO.Ports.Handshake.None
            ElseIf Frm_Main.Handshake = "RequestToSendXOnXOff" Then
                comPort1.Handshake = IO.Ports.Handshake.RequestToSendXOnXOff
            ElseIf Frm_Main.Handshake = "RequestToSend" Then
                comPort1.Handshake = IO.Ports.Handshake.RequestToSend
            ElseIf Frm_Main.Handshake = "XOnXOff" Then
                comPort1.Handshake = IO.Ports.Handshake.XOnXOff
            End If
            Frm_Main.L_Connection.Text = "Balance Connected"
            Frm_Main.L_Connection.Visible = True

            Timer_Scale.Start()
        Catch
            Frm_Main.L_Connection.Text = "Balance Not-Connected"

            Frm_Main.L_Connection.Visible = True
        End Try
    End Sub
    Public Sub Load_Balance_Connection_NEW()

        Try
            buffer = ""
            buffer &= comPort1.ReadExisting

        Catch
        End Try

        Try
            If buffer <> "" Then
                T_Weight.Text = Cls_Filter_Balance_String.Filter_Balance(buffer)
            End If
        Catch
        End Try
        ' Re-enabling the timer keeps polling going even if it had been stopped.
        Timer_Scale.Enabled = True
        buffer = ""
    End Sub
    Public Sub Refresh_Balance()

        sql = " select ID,Name,Account_Balance,Account_Balance_Gold  FROM Suppliers
        where delete_flag='0' and Manufacturer='1' and Name like @Name  order by Name  asc "

        cmd = New SqlClient.SqlCommand(sql, con)
        Add_Param(cmd, "@Name", "%" & T_Employee_Filter.Text & "%")
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Employees.DataSource = dt
        DG_Employees.Columns(1).Visible = False
    End Sub
    Private Sub T_Employee_Filter_TextChanged(sender As Object, e As EventArgs) Handles T_Employee_Filter.TextChanged
        Refresh_Balance()
    End Sub
    Private Sub Frm_Operations_Production_Module2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)
        con = New SqlClient.SqlConnection
        ' The connection string comes from the appSettings key Connectionstring, and con is reused
        ' for every query in the form.
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get("Connectionstring")
        CB_Stock_Type.Text = Frm_Main.Default_Stock_Type_PO_Gold
        '-----------Loading Descriptions------------
        sql = "Select Description,Barcode,Gems_Inventory,Out_As_Piece
        FROM Setup_Prod_Description  
            Order by Description asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        CB_Description.DataSource = dt
        ' ValueMember Barcode makes SelectedValue the description's barcode, which Trigger_Changes
        ' uses to find the stock row.
        CB_Description.DisplayMember = dt.Columns("Description").ToString
        CB_Description.ValueMember = dt.Columns("Barcode").ToString

        ' Starting with no selection and then setting the text selects the default description
        ' only if it matches an entry.
        CB_Description.SelectedIndex = -1

        If Frm_Main.Default_Production_Description <> "" Then
            CB_Description.Text = Frm_Main.Default_Production_Description
        End If

        If Frm_Main.Production_IN_OUT_Auto_Print_Slip.Trim <> "1" Then
            CB_PRINT.Checked = False
        Else
            CB_PRINT.Checked = True
        End If
        If Frm_Main.Production_IN_OUT_Enable_Transfer_Between_Suppliers.Trim = "1" Then
            P_Transfer_Between_Suppliers.Visible = True
        Else
            P_Transfer_Between_Suppliers.Visible = False
        End If

        'Loading Users
        sql = "Select  ID,Name,Account_Balance,Account_Balance_Gold  FROM Suppliers
        where delete_flag='0' and Manufacturer='1' Order by Name Asc"
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim ds As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds)
        con.Close()

        ' Each transfer combo gets its own table; two combos bound to one DataTable would share a
        ' CurrencyManager and always show the same account.
        CB_FROM_SUPPLIER.DataSource = ds
        CB_FROM_SUPPLIER.DisplayMember = ds.Columns("Name").ToString
        CB_FROM_SUPPLIER.ValueMember = ds.Columns("ID").ToString
        CB_FROM_SUPPLIER.SelectedIndex = -1
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        CB_Warehouse.Items.Clear()
        ' Assigning DataSource moves the selection to the first row, so the default warehouse text
        ' is set again below.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString


        sql = "Select  ID,Name,Account_Balance,Account_Balance_Gold  FROM Suppliers
        where delete_flag='0' and Manufacturer='1' Order by Name Asc"
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim ds1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds1)
        con.Close()

        CB_TO_SUPPPLIER.DataSource = ds1
        CB_TO_SUPPPLIER.DisplayMember = ds1.Columns("Name").ToString
        CB_TO_SUPPPLIER.ValueMember = ds1.Columns("ID").ToString
        CB_TO_SUPPPLIER.SelectedIndex = -1

        B_FINISHED_GOODS.Visible = True

        Refresh_Balance()
        ' The scale port is opened only when the main form's label shows a connected balance, in
        ' either letter case.
        If Frm_Main.L_Connection.Text = "Balance Connected" Or Frm_Main.L_Connection.Text = "Balance Connected".ToUpper Then
            Call Check_Scale_Connectivity()
        End If

        sql = " select Employee FROM Setup_Employee where delete_Flag='0' order by employee asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt_R As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_R)
        con.Close()
        Try
            Dim Employee_Index As Integer = 0
            ' Do...Loop Until runs the body before testing, so with no employees Rows(0) throws
            ' and the empty catch leaves CB_Employee empty.
            Do
                CB_Employee.Items.Add(dt_R.Rows(Employee_Index)("Employee").ToString)
                Employee_Index = Employee_Index + 1
            Loop Until (Employee_Index = dt_R.Rows.Count())

        Catch
        End Try

    End Sub


    Private Sub Timer2_Tick(sender As Object, e As EventArgs)
        ' Polls the main form's port through Load_Balance_Connection and ignores any error.
        Try
            Load_Balance_Connection()
        Catch
        End Try
    End Sub

    Public Sub Load_Balance_Connection()
        ' Works like Load_Balance_Connection_NEW but reads Frm_Main.comPort1 instead of this
        ' form's port. The read is outside the Try, so a closed port throws to the caller.
        buffer = ""
        buffer &= Frm_Main.comPort1.ReadExisting
        Try
            If buffer <> "" Then
                T_Weight.Text = Cls_Filter_Balance_String.Filter_Balance(buffer)

            End If
        Catch
        End Try
        buffer = ""
    End Sub
    Private Sub BindDropdown(ByVal ddl As System.Web.UI.WebControls.DropDownList, ByVal ds As Object, ByVal dataTextField As String, ByVal dataValueField As String)
        ' Clears a web DropDownList and binds it to the given source, showing dataTextField and
        ' using dataValueField as each item's value.
        With ddl
            .Items.Clear()
            .DataSource = ds
            .DataTextField = dataTextField
            .DataValueField = dataValueField
            .DataBind()
        End With
    End Sub


    Private Sub Frm_Operations_Production_Module2_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Releases the scale port. If none was opened, comPort1 is Nothing and the error is
        ' ignored.
        Try
            comPort1.Close()
        Catch
        End Try
    End Sub

    Private Sub CB_Description_TextChanged(sender As Object, e As EventArgs) Handles CB_Description.TextChanged
        Try
            ' Same switch as CB_Description_SelectedIndexChanged, but it also runs when the text
            ' is set in code, such as when the default description is restored after a save.
            Out_As_Piece = CB_Description.SelectedItem("Out_As_Piece").trim

            If Out_As_Piece.Trim = "1" Then
                T_Weight.Enabled = False
                CB_Stock_Type.Enabled = False
                T_CARAT.Enabled = False
            Else
                T_Weight.Enabled = True
                CB_Stock_Type.Enabled = True
                T_CARAT.Enabled = True
            End If
        Catch
        End Try

    End Sub
    Private Sub T_OUT_Updated_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_OUT_Updated.KeyPress
        ' Allows digits, backspace (8) and one decimal point (46) in the out amount. Typing 12.5
        ' works, while a second point or any letter is dropped.
        If (Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46) Then
            If e.KeyChar = "." Then
                If T_OUT_Updated.Text.IndexOf(".") > -1 Then

                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

End Class
