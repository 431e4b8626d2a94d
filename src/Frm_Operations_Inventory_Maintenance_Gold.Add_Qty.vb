' Adds a user-entered change in quantity and gold weight to one inventory row after a Yes/No
' confirmation, inside one SQL transaction. It reads the row's current QTY and G_Weight_Gold and
' aborts if they no longer match what the form shows. It then writes the new totals and an audit
' log row. When supplier adjustment is ticked, it also converts the added weight to a fine-gold
' figure and a dollar labor cost, adds both to the supplier's balances and records a statement
' row. The connection, transaction, command, adapter, SQL text and supplier and inventory ids are
' shared class-level members rather than locals.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Inventory_Maintenance_Gold
    Inherits System.Windows.Forms.Form

    Private Sub B_Add_QTY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Add_QTY.Click

        Dim Prompt_Text = "Are you sure you want to Add the Modified Qty ?"
        Dim Prompt_Style = 276
        Dim Prompt_Title = "Confirm Update !"
        ' Only the Yes and No results are handled; any other result falls out of the Select and
        ' nothing is changed.
        Select Case Cls_Other_Functions.LocalizedMsgBox(Prompt_Text, Prompt_Style, Prompt_Title)
            Case MsgBoxResult.Yes

                ' A blank quantity is rejected only for Piece items; other item types may leave it
                ' blank, and it becomes 0 below.
                If T_Barcode.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Item not selected")
                    Exit Sub
                ElseIf (T_Modified_Qty.Text = "") And CB_Item_Type.Text = "Piece" Then
                    Cls_Other_Functions.LocalizedMsgBox("Modified Qty is mandatory")

                    Exit Sub
                Else

                    Try
                        ' The transaction starts only when this call opens the connection. Every
                        ' command below is enlisted in it, so the inventory update, audit row and
                        ' supplier writes commit or roll back together.
                        If con.State = ConnectionState.Closed Then
                            con.Open()
                            transaction = con.BeginTransaction()

                        End If

                        ' Reset to "0" here; the Catch sets it to "1", and the check after the Try
                        ' uses it to decide whether to report success and refresh.
                        Transaction_Failed = "0"

                        ' Blank boxes are written back as "0" so the CInt and CDbl conversions
                        ' below do not throw on empty text.
                        If T_Modified_Qty.Text = "" Then
                            T_Modified_Qty.Text = "0"
                        End If
                        If T_Modified_Weight.Text = "" Then
                            T_Modified_Weight.Text = "0"
                        End If

                        ' A newly chosen supplier id replaces S_ID, which is the id used for the
                        ' supplier balance lookup and update.
                        If S_ID_New <> "" Then
                            S_ID = S_ID_New
                        End If

                        ' Collect Old Values
                        sql = " select   QTY,G_Weight_Gold
                            From Inventory 
                         Where Id =@Inventory_ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Inventory_ID", If(Inventory_ID, ""))
                        adp = New SqlDataAdapter(cmd)
                        Dim dt As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt)

                        ' If no row has this Id, Rows(0) throws; the Catch then rolls back and
                        ' reports "Operation Failed."
                        Qty_Old = dt.Rows(0).Item("QTY")
                        Gold_Old = dt.Rows(0).Item("G_Weight_Gold")
                        ' The entered quantity is a delta, not a new total: old 5 plus entered 3
                        ' stores 8, and a negative entry lowers the stock.
                        Dim Qty_New As String = CInt(Qty_Old) + CInt(T_Modified_Qty.Text)
                        ' Weight works the same way: old 12.5 plus entered 2.25 gives 14.75.
                        Dim Gold_New As String = Gold_Old + CDbl(T_Modified_Weight.Text)

                        ' This is the optimistic concurrency check against the values loaded into
                        ' the form. Nothing has been written yet; Exit Sub still runs the Finally
                        ' block, which closes the connection, and skips the success message.
                        If (Gold_Old <> T_Weight_Gold.Text) Or (Qty_Old <> T_QTY.Text) Then
                            Cls_Other_Functions.LocalizedMsgBox("The weight or the qty has already been updated, refresh this page and try again.")
                            Exit Sub
                        End If


                        sql = " Update Inventory set  QTY=@QTY,G_Weight_Gold=@G_Weight_Gold  Where Id =@Inventory_ID"

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@QTY", Qty_New)
                        cmd.Parameters.AddWithValue("@G_Weight_Gold", Gold_New)
                        cmd.Parameters.AddWithValue("@Inventory_ID", If(Inventory_ID, ""))
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        Dim New_Name_To_Insert As String

                        ' The audit Client column takes the new supplier name when one was typed,
                        ' otherwise the current supplier's name.
                        If T_New_Supplier_Name.Text <> "" Then
                            New_Name_To_Insert = T_New_Supplier_Name.Text
                        Else
                            New_Name_To_Insert = T_Supplier_Name.Text

                        End If

                        ' In the audit row, Qty and G_Weight_Gold hold the entered deltas, while
                        ' Stock_Qty and Weight_Gold hold the resulting totals. Source is fixed to
                        ' 'Inventory Add'.
                        sql = "Insert into inventory_Audit_log (" & "Cost_Price,Selling_Price,Client,Warehouse,Employee,Remarks,Barcode, Description, Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty" & ") values (  @Cost_Price,@Selling_Price,@Client, @Warehouse,@Employee,@Remarks,@Barcode,@Description,@Qty,
                @G_Weight_Gold,@Entry_Date,'Inventory Add',@Weight_Gold,@Stock_Qty )"
                        cmd = New SqlCommand(sql, con)
                        ' The prices are stored as descriptive text, for example "3/g - 10 Fixed",
                        ' not as numbers.
                        cmd.Parameters.AddWithValue("@Cost_Price", T_Labor_Cost_Price_Usd.Text & "/g - " & T_Labor_Cost_Price_Fixed.Text & " Fixed")
                        cmd.Parameters.AddWithValue("@Selling_Price", T_Labor_Selling_Price_USD.Text & "/g - " & T_Labor_Selling_Price_Fixed.Text & " Fixed")
                        cmd.Parameters.AddWithValue("@Client", New_Name_To_Insert)
                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                        cmd.Parameters.AddWithValue("@Qty", T_Modified_Qty.Text)
                        cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Modified_Weight.Text)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Weight_Gold", Gold_New)
                        cmd.Parameters.AddWithValue("@Stock_Qty", Qty_New)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()


                        If CB_Supplier_Adjustment.Checked = True Then

                            Dim Total_XG_Plus_Manufac_Loss As String
                            Dim Total_Cost_Line_Number_One As String

                            ' The weight is grossed up by the loss percentage: 10 g at 2% gives 10
                            ' + 10 * 0.01 * 2 = 10.2 g.
                            Total_XG_Plus_Manufac_Loss = CDbl(T_Modified_Weight.Text) + CDbl(T_Modified_Weight.Text) * 0.01 * CDbl(T_Loss_Percentage.Text)
                            ' Dollar labor is the weight times the per-gram USD rate plus the
                            ' fixed charge: 10 g at 3/g plus 5 gives 35.
                            Total_Cost_Line_Number_One = CDbl(T_Modified_Weight.Text) * CDbl(T_Labor_Cost_Price_Usd.Text) + CDbl(T_Labor_Cost_Price_Fixed.Text)
                            Dim dt2 As DataTable
                            Dim Account_Balance_Gold, Account_Balance, Temp_Account_Balance_Gold, Temp_Account_Balance As String

                            ' The named karats scale the grossed-up weight by the matching
                            ' Frm_Main value over 995. Silver and Platinum give 0. Any other text
                            ' containing K uses karat/24, so "10K" with 10.2 g gives 10.2 * 10 /
                            ' 24 = 4.25. Text matching none of these leaves Total_Cost_995 at
                            ' whatever value it already held.
                            If CB_Stock_Type.Text = "18K" Then
                                Total_Cost_995 = CDbl(Total_XG_Plus_Manufac_Loss) * CDbl(Frm_Main.Stock_Type_18K_Value) / 995
                            ElseIf CB_Stock_Type.Text = "14K" Then
                                Total_Cost_995 = CDbl(Total_XG_Plus_Manufac_Loss) * CDbl(Frm_Main.Stock_Type_14K_Value) / 995
                            ElseIf CB_Stock_Type.Text = "9K" Then
                                Total_Cost_995 = CDbl(Total_XG_Plus_Manufac_Loss) * CDbl(Frm_Main.Stock_Type_9K_Value) / 995
                            ElseIf CB_Stock_Type.Text = "21K" Then
                                Total_Cost_995 = CDbl(Total_XG_Plus_Manufac_Loss) * CDbl(Frm_Main.Stock_Type_21K_Value) / 995
                            ElseIf CB_Stock_Type.Text = "22K" Then
                                Total_Cost_995 = CDbl(Total_XG_Plus_Manufac_Loss) * CDbl(Frm_Main.Stock_Type_22K_Value) / 995
                            ElseIf CB_Stock_Type.Text = "24K" Then
                                Total_Cost_995 = CDbl(Total_XG_Plus_Manufac_Loss) * CDbl(Frm_Main.Stock_Type_24K_Value) / 995
                            ElseIf CB_Stock_Type.Text = "Silver" Then
                                Total_Cost_995 = "0"
                            ElseIf CB_Stock_Type.Text = "Platinum" Then
                                Total_Cost_995 = "0"
                            ElseIf CB_Stock_Type.Text.Contains("K") = True Then
                                Dim Temp_CB_Stock_Type As String
                                Temp_CB_Stock_Type = CB_Stock_Type.Text.Replace("K", "")
                                Total_Cost_995 = CDbl(Total_XG_Plus_Manufac_Loss) * CInt(Temp_CB_Stock_Type) / 24

                            End If

                            ' When a fund type is set, the 995-based figure is rescaled to it. For
                            ' example, a fund of 999 turns 4.25 into 4.25 * 995 / 999, about
                            ' 4.233.
                            If Frm_Main.Main_Gold_Fund_Type <> "" Then
                                Total_Cost_995 = CDbl(Total_Cost_995) * 995 / CDbl(Frm_Main.Main_Gold_Fund_Type)
                            End If


                            sql = "Select Account_Balance,Account_Balance_Gold from Suppliers where id =@S_ID"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                            adp = New SqlDataAdapter(cmd)
                            dt2 = New DataTable
                            cmd.Transaction = transaction
                            adp.SelectCommand.ExecuteNonQuery()
                            adp.Fill(dt2)
                            ' The balances are kept as strings so the same text can be written as
                            ' the statement's "before" values.
                            Account_Balance = dt2.Rows(0).Item("Account_Balance").ToString
                            Account_Balance_Gold = dt2.Rows(0).Item("Account_Balance_Gold").ToString

                            ' For Piece items, both costs are treated as per-piece amounts and
                            ' multiplied by the quantity. Otherwise the gold cost is added once,
                            ' and the dollar cost is recomputed with only the fixed charge
                            ' multiplied by the quantity: 10 g at 3/g plus 5 fixed with qty 2
                            ' gives 30 + 10 = 40.
                            If CB_Item_Type.Text = "Piece" Then

                                Temp_Account_Balance_Gold = CDbl(Account_Balance_Gold) + CDbl(Total_Cost_995) * CDbl(T_Modified_Qty.Text)
                                Temp_Account_Balance = CDbl(Account_Balance) + CDbl(Total_Cost_Line_Number_One) * CDbl(T_Modified_Qty.Text)
                            Else
                                Temp_Account_Balance_Gold = CDbl(Account_Balance_Gold) + CDbl(Total_Cost_995)
                                Total_Cost_Line_Number_One = (CDbl(T_Modified_Weight.Text) * CDbl(T_Labor_Cost_Price_Usd.Text) + CDbl(T_Labor_Cost_Price_Fixed.Text) * CDbl(T_Modified_Qty.Text))
                                Temp_Account_Balance = CDbl(Account_Balance) + CDbl(Total_Cost_Line_Number_One)
                            End If


                            sql = "Update Suppliers set account_balance_Gold= @Account_Balance_Gold,account_balance= @Account_Balance where id= @S_ID"


                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@Account_Balance_Gold", Temp_Account_Balance_Gold)
                            cmd.Parameters.AddWithValue("@Account_Balance", Temp_Account_Balance)
                            cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()

                            Dim Credit_Dollar, Credit_Grams As String
                            ' These credits repeat the amounts added to the balances above, so
                            ' each statement row satisfies before plus credit equals after. In the
                            ' non-Piece branch, Total_Cost_Line_Number_One already holds the
                            ' total.
                            If CB_Item_Type.Text = "Piece" Then
                                Credit_Dollar = CDbl(Total_Cost_Line_Number_One) * CDbl(T_Modified_Qty.Text)
                                Credit_Grams = CDbl(Total_Cost_995) * CDbl(T_Modified_Qty.Text)
                            Else
                                Credit_Dollar = CDbl(Total_Cost_Line_Number_One)
                                Credit_Grams = CDbl(Total_Cost_995)
                            End If
                            ' The debit columns are fixed to '0', the Reference is 'Supp Adj Qty
                            ' Add' and Priority is '5'. R_ID comes from the T_S_Barcode box.
                            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit_Dollar,@Balance_Before_Dollar,@Balance_After_Dollar,'0',@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams,'Supp Adj Qty Add',@S_ID,@R_ID,'5')"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                            cmd.Parameters.AddWithValue("@Credit_Dollar", Credit_Dollar)
                            cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Account_Balance)
                            cmd.Parameters.AddWithValue("@Balance_After_Dollar", Temp_Account_Balance)
                            cmd.Parameters.AddWithValue("@Credit_Grams", Credit_Grams)
                            cmd.Parameters.AddWithValue("@Balance_Before_Grams", Account_Balance_Gold)
                            cmd.Parameters.AddWithValue("@Balance_After_Grams", Temp_Account_Balance_Gold)
                            cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                            cmd.Parameters.AddWithValue("@R_ID", T_S_Barcode.Text)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()


                        End If

                        ' The commit is reached only if every command above succeeded; an early
                        ' Exit Sub or an exception skips it.
                        transaction.Commit()
                    Catch ex As Exception
                        ' The rollback runs only when a transaction exists and is still tied to a
                        ' connection, which avoids calling Rollback on one that has already
                        ' completed.
                        If Not transaction Is Nothing AndAlso transaction.Connection IsNot Nothing Then
                            transaction.Rollback()
                        End If
                        If con.State = ConnectionState.Open Then
                            con.Close()
                        End If

                        Transaction_Failed = "1"
                        Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")

                    Finally
                        ' The Finally block runs on every path, including the concurrency Exit
                        ' Sub, so the shared connection is closed and the next click reopens it
                        ' and begins a new transaction.
                        If con.State = ConnectionState.Open Then
                            con.Close()
                        End If
                    End Try
                    ' On success the form is cleared and the search is re-run, so the grid and
                    ' text boxes show the new stored values for the next concurrency check.
                    If Transaction_Failed = "0" Then
                        Cls_Other_Functions.LocalizedMsgBox("Inventory Item updated Successfully", vbInformation, "")
                        Clear_Fields()
                        B_Search_Click(Nothing, Nothing)

                    End If

                    Exit Sub
                End If

            ' Choosing No leaves the database and the form untouched.
            Case MsgBoxResult.No
                Exit Sub
        End Select
    End Sub
End Class
