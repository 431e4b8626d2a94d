' Saves a goods return inside one SQL transaction: it numbers the return, stamps the header and
' detail rows, credits the client's cash and gold balances with a statement line and, when loyalty
' is on, deducts the points the returned items earned. B_Save_Sales_Click drives the flow: it
' validates, calls Save_Return, reads Transaction_Failed, optionally calls Print_Return and then
' opens a new sales order for the same client. The shared fields con, cmd, adp, sql and
' transaction are reused by every method. Return_Number, Mobile and Address are set in Save_Return
' and read later by Print_Return. The discount panel keeps a percentage box and a price box in
' step, and the Check_Stop_Discount and Check_Trigger flags set in the key handlers stop each box
' from rewriting the other in a loop.
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO
Partial Public Class Frm_Operations_Return
    Inherits System.Windows.Forms.Form

#Region "Variables Loyalty"

#End Region

    ''' <summary>
    ''' Runs every write for the return on one connection and one transaction, so either all the
    ''' rows change or none do. The caller learns the outcome only from Transaction_Failed and save,
    ''' because the method swallows its own exceptions.
    ''' </summary>
    Sub Save_Return()
        Try
            ' Closes an open connection first because SqlConnection.Open throws when the
            ' connection is already open.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            con.Open()
            transaction = con.BeginTransaction
            ' Clears the failure flag at the start so a failure from an earlier attempt does not
            ' block this save. The catch block sets it back to "1".
            Transaction_Failed = "0"
            save = 1

            ' The new return number is the highest existing number plus one. For example, a
            ' maximum of 41 gives 42. The query runs inside the transaction so it sees the same
            ' data as the updates that follow.
            sql = " select max(Return_number)  from Order_Return "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim MaxSales As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(MaxSales)
            ' Binds the result to the hidden DG_TEMP grid only to read back its single cell as
            ' text.
            DG_TEMP.DataSource = MaxSales
            Return_Number = DG_TEMP.Item(0, 0).Value.ToString
            ' MAX over an empty table returns NULL, and a NULL cell reads as an empty string here,
            ' so the first return ever gets number 1.
            If Return_Number = "" Then
                Return_Number = "1"
            Else
                Return_Number = CInt(Return_Number) + 1
            End If
            ' Detail rows are linked to this return by the pair Entry_Date and Warehouse, not by
            ' an ID. Any detail rows sharing that date and warehouse receive the new number.
            sql = "Update Order_Return_Details set Return_Number=@Return_Number
            where Entry_Date=@Return_Date and Warehouse=@Warehouse "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Return_Number", Return_Number)
            cmd.Parameters.AddWithValue("@Return_Date", If(Return_Date, ""))
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' The header row is found by its Entry_Date together with this workstation's Counter.
            ' It then receives the number, the totals taken from the form's text boxes, the client
            ' and the split flag.
            sql = "Update Order_Return set Remarks=@Remarks,Return_Number=@Return_Number,
                Warehouse=@Warehouse,Modified_By=@Modified_By
            ,Split_Flag=@Split_Flag,
            Total=@Total,Money_Selling_Price=@Money_Selling_Price,
            Total_TAX=@Total_TAX, Total_TTC=@Total_TTC,
                Weight_995=@Weight_995,C_ID=@C_ID,Source=@Source 
            where Entry_Date=@Return_Date and Counter=@Counter "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
            cmd.Parameters.AddWithValue("@Return_Number", Return_Number)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
            cmd.Parameters.AddWithValue("@Split_Flag", If(Split_Flag, ""))
            cmd.Parameters.AddWithValue("@Total", T_Total.Text)
            cmd.Parameters.AddWithValue("@Money_Selling_Price", T_Total_Money.Text)
            cmd.Parameters.AddWithValue("@Total_TAX", T_Total_VAT.Text)
            cmd.Parameters.AddWithValue("@Total_TTC", T_Total_TTC.Text)
            cmd.Parameters.AddWithValue("@Weight_995", T_Total_Gold_995.Text)
            cmd.Parameters.AddWithValue("@C_ID", If(Client_ID, ""))
            cmd.Parameters.AddWithValue("@Source", CB_Source.Text)
            cmd.Parameters.AddWithValue("@Return_Date", If(Return_Date, ""))
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()


            ' Reads the client's current cash and gold balances inside the transaction, so the new
            ' balances are computed from the values the update below replaces.
            sql = "Select account_balance,Account_Balance_Gold,Mobile,Address from clients where id=@Client_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Client_ID", If(Client_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim Actual_Balance_Before As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Actual_Balance_Before)
            Dim Actual_Gold_Before As String
            Dim Gold_Balance_After As String
            Dim Actual_Cash_After As String
            Dim Actual_Gold_After As String
            ' Picks the cash and gold to credit. A split return credits gold grams plus a cash
            ' part, which adds VAT when VAT is on: for example 100 plus 11 VAT gives 111. A return
            ' that is not split credits only cash, either the total with tax or the plain total,
            ' and credits 0 gold.
            If Split_Flag.Trim = "1" Then
                If Frm_Main.Sales_VAT_Calculations = "1" Then
                    Actual_Cash_After = CDbl(T_Total_Money.Text) + CDbl(T_Total_VAT.Text)
                    Actual_Gold_After = T_Total_Gold_995.Text
                Else
                    Actual_Cash_After = T_Total_Money.Text
                    Actual_Gold_After = T_Total_Gold_995.Text
                End If
            Else
                If Frm_Main.Sales_VAT_Calculations = "1" Then
                    Actual_Cash_After = T_Total_TTC.Text
                    Actual_Gold_After = "0"
                Else
                    Actual_Cash_After = T_Total.Text
                    Actual_Gold_After = "0"
                End If
            End If

            ' A return reduces what the client owes. For example, a balance of 500 with a credit
            ' of 120 becomes 380, and gold goes down the same way. Row 0 must exist, so an unknown
            ' Client_ID throws here and the whole transaction rolls back.
            Balance_Before = Actual_Balance_Before.Rows(0).ItemArray(0)
            Balance_After = Balance_Before - Actual_Cash_After
            Actual_Gold_Before = Actual_Balance_Before.Rows(0).ItemArray(1)
            Gold_Balance_After = Actual_Gold_Before - Actual_Gold_After
            ' Mobile and Address are only used on the printed receipt. A failed read is ignored,
            ' and the fields keep whatever they held before.
            Try
                Mobile = Actual_Balance_Before.Rows(0).Item("Mobile")
                Address = Actual_Balance_Before.Rows(0).Item("Address")
            Catch
            End Try

            ' Writes the matching statement line: a credit with a zero debit, both before and
            ' after balances for cash and grams, reference 'INV RETURN', and the return number as
            ' R_ID.
            sql = " Insert Into Client_Statement (Remarks, Warehouse,Entry_date,Debit,Credit,balance_before,balance_after,
                     Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
                    Reference,C_ID,R_ID,Priority) values (@Remarks,@Warehouse,@Entry_Date,'0',@Credit,@Balance_Before,
         @Balance_After,
         '0',@Credit_Grams,@Balance_Before_Grams,
         @Balance_After_Grams,'INV RETURN',@C_ID,@R_ID,'2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Credit", Actual_Cash_After)
            cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
            cmd.Parameters.AddWithValue("@Credit_Grams", Actual_Gold_After)
            cmd.Parameters.AddWithValue("@Balance_Before_Grams", Actual_Gold_Before)
            cmd.Parameters.AddWithValue("@Balance_After_Grams", Gold_Balance_After)
            cmd.Parameters.AddWithValue("@C_ID", If(Client_ID, ""))
            cmd.Parameters.AddWithValue("@R_ID", Return_Number)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' Stores the same after balances on the client record, so the record agrees with the
            ' statement line just written.
            sql = " Update clients set Last_Transaction_Date=@Last_Transaction_Date,Account_Balance = @Account_Balance,
            account_balance_Gold = @Account_Balance_Gold where ID=@Client_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Last_Transaction_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Account_Balance", Balance_After)
            cmd.Parameters.AddWithValue("@Account_Balance_Gold", Gold_Balance_After)
            cmd.Parameters.AddWithValue("@Client_ID", If(Client_ID, ""))
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            'Loyalty Points
            If Frm_Main.Loyalty_Points = "1" Then
                ' Sums the points earned by the returned lines: FINAL_PRICE times the item group's
                ' Loyalty_Sales_Ratio. Stone lines join through Stones_Inventory and all other
                ' lines through Inventory. Deleted lines and items without a group are skipped,
                ' and ISNULL turns an empty result into 0.
                sql = " 			SELECT ISNULL(SUM(Temp.Points), 0)   from (
  			select ord.FINAL_PRICE * SIG.Loyalty_Sales_Ratio as [Points]
                from Order_Return_Details ord, order_Details od , Inventory I , Setup_Item_Group SIG where ord.OD_ID =od.ID   and  i.Id=od.Stock_Id and od.Item_Type<>'Stone'
            and ord.Entry_Date =@Return_Date and ord.Warehouse=@Warehouse and ord.delete_flag='0' and SIG.Item_Group=I.Item_Group and I.Item_Group <>'' 
                union all select ord.FINAL_PRICE * SIG.Loyalty_Sales_Ratio 
                from Order_Return_Details ord, order_Details od , Stones_Inventory I , Setup_Item_Group SIG where ord.OD_ID =od.ID   and  i.Id=od.Stock_Id and od.Item_Type='Stone'
            and ord.Entry_Date =@Return_Date and ord.Warehouse=@Warehouse and ord.delete_flag='0' and SIG.Item_Group=I.Item_Group and I.Item_Group <>'' 
   ) as temp "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Return_Date", If(Return_Date, ""))
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                adp = New SqlDataAdapter(cmd)
                Dim Points_temp = New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Points_temp)
                ' History is written only when there are points to take back. For example, a price
                ' of 300 at a ratio of 0.05 gives 15 points.
                If Points_temp.Rows(0).ItemArray(0) > 0 Then
                    Dim Amount As String = Points_temp.Rows(0).ItemArray(0)

                    ' The client's running points balance is the Balance_After of their newest
                    ' history row, taken as the highest id. A client with no history starts from
                    ' 0.
                    sql = "Select top 1 Balance_After from  
                Loyalty_History where C_ID=@Client_ID order by id desc "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Client_ID", If(Client_ID, ""))
                    adp = New SqlDataAdapter(cmd)
                    Dim Balance_Above_temp = New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(Balance_Above_temp)
                    Dim Balance_Above As String
                    If Balance_Above_temp.Rows.Count > 0 Then
                        Balance_Above = Balance_Above_temp.Rows(0).ItemArray(0)
                    Else
                        Balance_Above = 0
                    End If
                    ' Points go down on a return. For example, a balance of 40 minus 15 gives 25,
                    ' and the result can fall below zero.
                    Dim Balance_Below As String = Balance_Above - Amount

                    sql = " Insert into    Loyalty_History (C_ID, Entry_Date, Modified_By,  
                    Transaction_Type, Ref_ID, Amount, Balance_Before, Balance_After
                        ) 
                    Values ( @C_ID,@Entry_Date,@Modified_By,
                            'Return',@Ref_ID,@Amount,@Balance_Before,@Balance_After
                        )"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@C_ID", If(Client_ID, ""))
                    ' Unlike the statement line, which is stamped with Now, this row takes its
                    ' date from the Entry_Date field.
                    cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
                    cmd.Parameters.AddWithValue("@Ref_ID", Return_Number)
                    cmd.Parameters.AddWithValue("@Amount", Amount)
                    cmd.Parameters.AddWithValue("@Balance_Before", Balance_Above)
                    cmd.Parameters.AddWithValue("@Balance_After", Balance_Below)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
            End If

            ' Commit is reached only when every command above succeeded. Any exception skips it
            ' and goes to the rollback.
            transaction.Commit()
        Catch ex As Exception
            ' Rolls back all the writes of this attempt, closes the connection and marks the
            ' failure, so the caller skips printing and the sales order handoff.
            If Not transaction Is Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            Transaction_Failed = "1"
            save = "0"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")

            ' Shows the save buttons again after a failure, because B_Save_Sales_Click hid
            ' B_Save_Sales before calling this method, so the user can retry.
            Me.B_Save.Visible = True
            Me.B_Save_Sales.Visible = True
        Finally
            ' Runs after both success and failure, so the connection is never left open.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Fills the receipt staging tables for this workstation's Counter from the form and the
    ''' details grid, then opens the print form. It runs after Save_Return, so Return_Number, Mobile
    ''' and Address are already set. Each statement opens and closes the connection by itself,
    ''' outside any transaction.
    ''' </summary>
    Sub Print_Return()
        ' Deletes any earlier receipt for this Counter first, so the print form finds only this
        ' return's header and lines.
        sql = "Delete Z_Receipt where counter =@Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        sql = "Delete Z_Receipt_Details where counter =@Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Converts the total at the selling rate. For example, a total of 10 at a rate of 1500
        ' gives 15000. Text that is not a number throws here.
        Dim Total_Converted As String = T_Total.Text * Frm_Main.LBP_RATE_SELL
        sql = "Insert into Z_Receipt (Mobile,Address,Source,Employee,Warehouse,Counter,O_ID,Entry_Date,Total,I_ID,Client,Total_LBP,Invoice_txt) values  (@Mobile,@Address,@Source,@Employee,@Warehouse,@Counter,@O_ID,@Entry_Date,@Total
        ,@I_ID,@Client,@Total_LBP,@Invoice_txt)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Mobile", If(Mobile, ""))
        cmd.Parameters.AddWithValue("@Address", If(Address, ""))
        cmd.Parameters.AddWithValue("@Source", CB_Source.Text)
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        ' The return number is stored as the receipt's O_ID, and the original invoice number typed
        ' on the form is stored as I_ID.
        cmd.Parameters.AddWithValue("@O_ID", If(Return_Number, ""))
        cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
        cmd.Parameters.AddWithValue("@Total", T_Total.Text)
        cmd.Parameters.AddWithValue("@I_ID", T_Invoice_Number.Text)
        cmd.Parameters.AddWithValue("@Client", T_Client.Text)
        cmd.Parameters.AddWithValue("@Total_LBP", Total_Converted)
        cmd.Parameters.AddWithValue("@Invoice_txt", T_Remarks.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The Do loop runs its body before testing, then stops once v reaches the next-to-last row
        ' index. The grid's last row is therefore never copied, which is the same row the click
        ' handler and the save check leave out.
        Dim v As Int16 = 0
        Do
            ' Strips ".00" from the price text, so "250.00" prints as "250" while "250.50" is left
            ' unchanged.
            Dim Price_Without_Vat = DG_Return_Details.Item(1, v).Value.ToString().Replace(".00", "")
            Dim Total_Price_Without_Vat = DG_Return_Details.Item("TOTAL_PRICE", v).Value.ToString().Replace(".00", "")
            Dim Final_Price_Without_Vat = DG_Return_Details.Item("FINAL_PRICE", v).Value.ToString().Replace(".00", "")

            sql = "insert into Z_Receipt_Details ( Image_DB,Type_Stone,Counter,DESCRIPTION,PRICE,Qty,TOTAL_PRICE,ITEM_DISCOUNT ,FINAL_PRICE) values  
                    ( @Image_DB,@Type_Stone,@Counter,@DESCRIPTION,@PRICE,@Qty,@TOTAL_PRICE,@ITEM_DISCOUNT ,@FINAL_PRICE) "
            cmd = New SqlCommand(sql, con)

            cmd.Parameters.Add("@Type_Stone", SqlDbType.NVarChar).Value = DG_Return_Details.Item("Barcode", v).Value.ToString()
            cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
            cmd.Parameters.Add("@DESCRIPTION", SqlDbType.NVarChar).Value = DG_Return_Details.Item("DESCRIPTION", v).Value.ToString()
            cmd.Parameters.Add("@PRICE", SqlDbType.NVarChar).Value = Price_Without_Vat
            cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG_Return_Details.Item("Qty", v).Value.ToString()
            cmd.Parameters.Add("@TOTAL_PRICE", SqlDbType.NVarChar).Value = Total_Price_Without_Vat
            cmd.Parameters.Add("@ITEM_DISCOUNT", SqlDbType.NVarChar).Value = DG_Return_Details.Item("ITEM_DISCOUNT", v).Value.ToString()
            cmd.Parameters.Add("@FINAL_PRICE", SqlDbType.NVarChar).Value = Final_Price_Without_Vat
            ' The cell must hold a byte array. If it holds DBNull or anything else, the cast
            ' throws and the line is saved with a null image instead.
            Try
                Dim imageBytes As Byte() = DG_Return_Details.Item("Image_DB", v).Value
                Dim ms As New MemoryStream(imageBytes)
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray()
                ms.Flush()
                ms.Dispose()
            Catch
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = DBNull.Value
            End Try
            con.Open()

            cmd.ExecuteNonQuery()
            con.Close()
            v += 1
        Loop Until v = DG_Return_Details.Rows.Count - 1

        ' Opens the print form only after both receipt tables have been written for this Counter.
        Frm_Print_Sales_Return.Show()

    End Sub
    ''' <summary>
    ''' Lets through only digits, backspace (8) and a single decimal point (46). A second "." is
    ''' rejected when the text already contains one.
    ''' </summary>
    Private Sub T_Item_Qty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Item_Qty.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Item_Qty.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Applies the same digit, backspace and single-point filter to the total box.
    ''' </summary>
    Private Sub T_Total_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Total.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Marks every key as handled, so no typed character reaches the box.
    ''' </summary>
    Private Sub T_Subtotal_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Opens the discount panel for the clicked line, except for the grid's last row and in PRINT
    ''' mode. Column 1 is the ID that B_Setdiscount_Click updates, 6 is the base price, 7 is the
    ''' discount and 8 is the final price. Total_Price is set before the discount text on purpose:
    ''' setting that text fires T_Item_Discount_TextChanged, which recomputes the price from the new
    ''' line's total, and the stored final price then overwrites the result.
    ''' </summary>
    Private Sub DG_Return_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Return_Details.CellContentClick
        If DG_Return_Details.SelectedRows(0).Index <> (DG_Return_Details.RowCount - 1) And Receiver <> "PRINT" Then
            R_ID = DG_Return_Details.Item(1, DG_Return_Details.SelectedRows(0).Index).Value.ToString
            P_Discount.Visible = True
            Total_Price = DG_Return_Details.Item(6, DG_Return_Details.SelectedRows(0).Index).Value.ToString
            T_Item_Discount.Text = DG_Return_Details.Item(7, DG_Return_Details.SelectedRows(0).Index).Value.ToString
            T_New_Price.Text = DG_Return_Details.Item(8, DG_Return_Details.SelectedRows(0).Index).Value.ToString
            OD_ID = DG_Return_Details.Item(14, DG_Return_Details.SelectedRows(0).Index).Value.ToString
        End If
    End Sub
    ''' <summary>
    ''' Backspace falls through the empty branch, so it stays allowed. A digit is rejected when
    ''' appending it to the end of the text would pass 100; for example "15" plus "0" gives 150 and
    ''' is rejected. Every other key is blocked, including ".".
    ''' </summary>
    Private Sub T_Item_Discount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Item_Discount.KeyPress
        If e.KeyChar = Chr(Keys.Back) Then
        ElseIf Char.IsNumber(e.KeyChar) Then
            If CDbl(T_Item_Discount.Text & e.KeyChar.ToString) > 100 Then
                e.Handled = True
            Else
                e.Handled = False
                ' Typing in the discount box gives the discount control, so its TextChanged
                ' handler may rewrite the price.
                Check_Stop_Discount = "0"
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_Item_Discount_TextChanged(sender As Object, e As EventArgs) Handles T_Item_Discount.TextChanged
        Try
            If Check_Stop_Discount = "0" Then
                ' New price = total minus the discount percentage, e.g. 200 at 15 gives 200 -
                ' 200*0.01*15 = 170. Text that is not a number, such as an empty box, drops to the
                ' catch and shows the line's undiscounted price instead.
                T_New_Price.Text = CDbl(Total_Price) - CDbl(Total_Price) * 0.01 * CDbl(T_Item_Discount.Text)
            End If
        Catch
            T_New_Price.Text = Total_Price
        End Try
    End Sub
    ''' <summary>
    ''' Digits and backspace are allowed and hand control to the price box. Check_Stop_Discount "1"
    ''' stops the discount box from rewriting the price, and Check_Trigger "1" lets the price box
    ''' recompute the discount. Every other key, including ".", is blocked.
    ''' </summary>
    Private Sub T_New_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_New_Price.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
            Check_Stop_Discount = "1"
            If Asc(e.KeyChar) = 46 Then
                Check_Trigger = "0"
            Else
                Check_Trigger = "1"
            End If
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Works out the discount percentage from the typed price. For example, a total of 200 and a
    ''' price of 170 gives (200-170)/(0.01*200) = 15. Because Check_Stop_Discount is "1", the
    ''' discount change this causes does not write back to the price.
    ''' </summary>
    Private Sub T_New_Price_TextChanged(sender As Object, e As EventArgs) Handles T_New_Price.TextChanged
        Try
            If Check_Trigger = "1" Then
                T_Item_Discount.Text = Math.Round((CDbl(Total_Price) - CDbl(T_New_Price.Text)) / (0.01 * CDbl(Total_Price)), 2)
                ' When Total_Price is 0 and the new price is positive, the division gives negative
                ' infinity, and its text is replaced by 0. Text that cannot be parsed goes to the
                ' catch, which also shows 0.
                If T_Item_Discount.Text = "-Infinity" Then
                    T_Item_Discount.Text = "0"
                End If
            End If
        Catch
            T_Item_Discount.Text = "0"
        End Try
    End Sub
    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' After a Yes answer, saves the panel's discount and price to the detail row with the ID in
    ''' column 1 of the selected row. It then reloads the grid and the totals through
    ''' load_Order_Return_Details and Load_Return_Sum. The panel is hidden whether the user answers
    ''' Yes or No.
    ''' </summary>
    Private Sub B_Setdiscount_Click(sender As Object, e As EventArgs) Handles B_Setdiscount.Click
        Dim a = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Selected Entry ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Update !")
        If a = MsgBoxResult.Yes Then
            ' Vat_Amount is computed in SQL from the row's own Vat_Percentage, e.g. 170 at 11
            ' gives 18.7. The price is parsed with the current culture, the same culture that
            ' formatted the price text.
            sql = " Update Order_return_Details set item_discount =@Item_Discount, 
                final_price=@Final_Price, 
                Vat_Amount=Vat_Percentage * 0.01 * @Final_Price_Value 
                where ID= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Item_Discount", T_Item_Discount.Text)
            cmd.Parameters.AddWithValue("@Final_Price", T_New_Price.Text)
            ' A price that cannot be parsed throws here, before the update runs.
            cmd.Parameters.Add("@Final_Price_Value", SqlDbType.Float).Value = Double.Parse(T_New_Price.Text, CultureInfo.CurrentCulture)
            cmd.Parameters.AddWithValue("@ID", DG_Return_Details.Item(1, DG_Return_Details.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            load_Order_Return_Details()
            Load_Return_Sum()
        End If
        P_Discount.Visible = False

    End Sub
    ''' <summary>
    ''' Opens the lookup form and tells it, through Receiver, that the selection is for a return to
    ''' a different client.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles BP_Select.Click
        Frm_LookUp.Receiver = "Return Diff Client"
        Frm_LookUp.Show()
    End Sub
    ''' <summary>
    ''' The checks run in order: source, zero price, PRINT mode, then item count. Only after all of
    ''' them pass is the return saved. On success it may print, and it then opens a new sales order
    ''' for the same client.
    ''' </summary>
    Private Sub B_Save_Sales_Click(sender As Object, e As EventArgs) Handles B_Save_Sales.Click
        If CB_Source.Text = "" And Frm_Main.Sales_Source_Mandatory = "1" Then
            Cls_Other_Functions.LocalizedMsgBox("Sales Source is mandatory!")
            Exit Sub
        End If
        ' T_New_Price holds the discount panel's price. Saving with a price of "0" needs an
        ' explicit Yes.
        If T_New_Price.Text = "0" Then
            Dim a = Cls_Other_Functions.LocalizedMsgBox("Price is 0! Are you sure you want to Return?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Update !")
            If a = MsgBoxResult.Yes Then


            Else
                Exit Sub
            End If

        End If
        ' In PRINT mode the form is only viewing a saved return, so the button closes it without
        ' saving and skips the close confirmation.
        If Receiver = "PRINT" Then
            Me.B_Save_Sales.Visible = False
            Skip_Close_Confirmation = 1
            Me.Close()
            Exit Sub
        End If
        ' A count of 1 also means nothing was returned, because the grid's last row is never
        ' treated as a returned line.
        If DG_Return_Details.RowCount = 0 Or DG_Return_Details.RowCount = 1 Then
            Cls_Other_Functions.LocalizedMsgBox("There are no Returned items!", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        ' Hides the button before saving so it cannot be clicked twice. Save_Return shows it again
        ' on failure.
        Me.B_Save_Sales.Visible = False
        Save_Return()
        save = 1

        ' Transaction_Failed is the only signal from Save_Return. Printing and the sales order
        ' handoff happen only after a commit.
        If Transaction_Failed = "0" Then

            If CB_Print_A4.Checked = True Then
                Print_Return()
            End If
            Skip_Close_Confirmation = 1

            ' Only one sales order form can be open. When one is already open, this form closes
            ' without starting a new order for the client.
            If Application.OpenForms.OfType(Of Frm_Operations_Sales_Order).Any Then
                Cls_Other_Functions.LocalizedMsgBox("Sales Order already open, need to close it first to continue this operation", MsgBoxStyle.Information, "")
            Else
                ' Reloads the client by ID to fill the new sales order. The reads below take Id,
                ' Name, Account_Balance, Mobile, Email, Address and Fidelity_Discount by column
                ' index (0 to 5, and 7), so those columns must keep their places in this select
                ' list.
                sql = " select id ,Name,Account_Balance, Mobile, Email,Address,Remarks,Fidelity_Discount,code,Groups,Mof, Block_Client,Reference,BDAY_FLAG,DOB,Ring_Size,Account_balance_Gold,
                Image_File_name,Image_File_Directory,country ,Skip_Bill
                ,Instagram, Town, State, PostCode, Wholesaler             
                    from clients where ID=@Client_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", If(Client_ID, ""))
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG_TEMP.DataSource = dt
                Frm_Operations_Sales_Order.Receiver = "New Order"

                Frm_Operations_Sales_Order.Order_Return_Flag = "1"
                Frm_Operations_Sales_Order.C_ID = DG_TEMP.Item(0, 0).Value.ToString
                Frm_Operations_Sales_Order.T_Client_Name.Text = DG_TEMP.Item(1, 0).Value.ToString
                Frm_Operations_Sales_Order.Balance_Before = DG_TEMP.Item(2, 0).Value.ToString
                Frm_Operations_Sales_Order.L_Balance.Text = "Balance " & Frm_Main.Main_Currency_Label & " " & DG_TEMP.Item(2, 0).Value.ToString
                Frm_Operations_Sales_Order.Mobile = DG_TEMP.Item(3, 0).Value.ToString
                Frm_Operations_Sales_Order.Email = DG_TEMP.Item(4, 0).Value.ToString
                Frm_Operations_Sales_Order.Address = DG_TEMP.Item(5, 0).Value.ToString
                ' Adds each non-blank Town, State and PostCode as its own line under the address,
                ' so "Main St" with town "Zahle" shows as two lines.
                If DG_TEMP.Item("Town", 0).Value.ToString.Trim <> "" Then
                    Frm_Operations_Sales_Order.Address += vbCrLf & DG_TEMP.Item("Town", 0).Value.ToString.Trim
                End If
                If DG_TEMP.Item("State", 0).Value.ToString.Trim <> "" Then
                    Frm_Operations_Sales_Order.Address += vbCrLf & DG_TEMP.Item("State", 0).Value.ToString.Trim
                End If
                If DG_TEMP.Item("PostCode", 0).Value.ToString.Trim <> "" Then
                    Frm_Operations_Sales_Order.Address += vbCrLf & DG_TEMP.Item("PostCode", 0).Value.ToString.Trim
                End If
                Frm_Operations_Sales_Order.Wholesaler = DG_TEMP.Item("Wholesaler", 0).Value.ToString.Trim
                Frm_Operations_Sales_Order.Client_Discount = DG_TEMP.Item(7, 0).Value.ToString
                ' Hides the payment controls on the new sales order, and Order_Return_Flag marks
                ' it as started from a return.
                Frm_Operations_Sales_Order.B_Cash.Visible = False
                Frm_Operations_Sales_Order.B_Visa.Visible = False
                Frm_Operations_Sales_Order.P_VISA.Visible = False
                Frm_Operations_Sales_Order.Show()
                Frm_Operations_Sales_Order.T_S_Barcode.Focus()
            End If
            ' Closes this form in both branches once the save has succeeded.
            Me.Close()

        End If
    End Sub
End Class
