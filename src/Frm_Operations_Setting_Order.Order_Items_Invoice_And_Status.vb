' Handles the details side of an order form. Clicking an order in DG_Orders fills the order fields
' and shared values, then loads that order's invoice lines and order items. The loaders sum
' charges, stone prices, CT weights and quantities into text boxes and into the shared Stone_Price
' and Total_Price fields. Every database step reuses the form-level sql, cmd, adp and con members
' and opens and closes con around its own call, so each step replaces the previous command.
' Printing empties a Z_ table, writes the rows to print into it, then shows a print form. Other
' handlers filter typing, recompute weight loss, soft-delete pending invoice lines, send a balance
' SMS and set tracking status flags.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Setting_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the undeleted invoice lines for the shared Entry_Date (set by
    ''' DG_Orders_CellContentClick) and rebuilds the subtotal. Grid column indexes used in this file
    ''' are one past the SELECT positions: 1 is ID, 2 Description, 8 Total_Price, 9 Qty and 10
    ''' Status.
    ''' </summary>
    Public Sub Load_Invoice_Details()
        sql = "Select ID,Description,Weight_Before,Weight_After,Weight_CT, Charge,Stone_Price,Total_Price,Qty,Status from Setting_Invoice_Details where Entry_Date=@Entry_Date and Delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Invoice.DataSource = dt
        DG_Invoice.Columns(1).Visible = False
        ' The subtotal restarts at 0 on every reload, so a deletion followed by a reload never
        ' counts a row twice.
        T_Subtotal.Text = "0"
        Try
            Dim i As Integer = 0
            ' Runs until the last grid row, which is never read. With no data rows, the first read
            ' hits that last row and throws, and the empty Catch leaves the subtotal at 0.
            ' Example: pending lines of 15 and 25 plus one other line give a subtotal of 40, and
            ' the other line is painted red.
            Do
                If DG_Invoice.Item(10, i).Value.ToString = "Pending" Then
                    T_Subtotal.Text = CDbl(T_Subtotal.Text) + CDbl(DG_Invoice.Item(8, i).Value.ToString)
                Else
                    DG_Invoice.Rows(i).DefaultCellStyle.BackColor = Color.Red
                    DG_Invoice.Rows(i).DefaultCellStyle.ForeColor = Color.White
                End If
                i += 1
            Loop Until i = DG_Invoice.Rows.Count - 1
        Catch ex As Exception
        End Try
        DG_Invoice.Rows(0).Selected = False
        ' Total starts equal to the subtotal, and the discount box is emptied, so any earlier
        ' discount must be entered again.
        T_Total.Text = T_Subtotal.Text
        T_Discount.Clear()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub
    Private Sub CB_D_Item_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_D_Item_Description.KeyPress
        ' Character code 39 is the apostrophe. It is dropped, and every other key passes.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
            Exit Sub
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub CB_D_Employee_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_D_Employee.KeyPress
        ' Only backspace (code 8) reaches the box, so the employee can be cleared but not typed.
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_D_Weight_Before_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_D_Weight_Before.KeyPress
        ' Lets through digits, backspace (8) and the period (46), and a period only if the box
        ' holds none yet. Example: with "12.5" already typed, a second "." is dropped.
        ' Char.IsNumber also accepts other Unicode numeric characters. The same filter is repeated
        ' for the charge, shape, qty, stone weight, size and after-weight boxes below.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If (e.KeyChar = ".") Then
                Dim firstOccurence = T_D_Weight_Before.Text.IndexOf(".")
                If firstOccurence > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True ' ignores all strings other than decimals.
        End If
    End Sub
    Private Sub CB_D_Status_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_D_Status.KeyPress
        ' Every key is swallowed, so the status can only change through the list or through code.
        e.Handled = True
    End Sub
    Private Sub T_D_Charge_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_D_Charge.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If (e.KeyChar = ".") Then
                Dim firstOccurence = T_D_Charge.Text.IndexOf(".")
                If firstOccurence > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True ' ignores all strings other than decimals.
        End If
    End Sub
    Private Sub CB_D_Shape_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_D_Shape.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If (e.KeyChar = ".") Then
                Dim firstOccurence = CB_D_Shape.Text.IndexOf(".")
                If firstOccurence > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True ' ignores all strings other than decimals.
        End If
    End Sub
    Private Sub T_D_Qty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_D_Qty.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If (e.KeyChar = ".") Then
                Dim firstOccurence = T_D_Qty.Text.IndexOf(".")
                If firstOccurence > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True ' ignores all strings other than decimals.
        End If
    End Sub
    Private Sub T_D_Weight_Stone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_D_Weight_Stone.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If (e.KeyChar = ".") Then
                Dim firstOccurence = T_D_Weight_Stone.Text.IndexOf(".")
                If firstOccurence > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True ' ignores all strings other than decimals.
        End If
    End Sub
    Private Sub CB_D_Size_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_D_Size.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If (e.KeyChar = ".") Then
                Dim firstOccurence = CB_D_Size.Text.IndexOf(".")
                If firstOccurence > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True ' ignores all strings other than decimals.
        End If
    End Sub
    Private Sub T_D_Weight_After_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_D_Weight_After.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If (e.KeyChar = ".") Then
                Dim firstOccurence = T_D_Weight_After.Text.IndexOf(".")
                If firstOccurence > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True ' ignores all strings other than decimals.
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the one-row table the order print form reads. Truncating first leaves only this
    ''' order's row in it.
    ''' </summary>
    Sub Print_Order()
        sql = " Truncate table Z_Setting_Orders"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Wraps the order ID with a fixed prefix and asterisks. Example: order 57 gives
        ' "*2000057*".
        Dim Z_OID = "*20000" & T_O_ID.Text & "*"
        sql = "insert into Z_Setting_Orders (Z_O_ID,O_ID,Z_Order_Item_ID,Order_Item_ID,Entry_Date,Employee,Description) values (@Z_O_ID,@O_ID,@Z_Order_Item_ID,@Order_Item_ID,@Entry_Date,@Employee,@Description)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Z_O_ID", Z_OID)
        cmd.Parameters.AddWithValue("@O_ID", T_O_ID.Text)
        cmd.Parameters.AddWithValue("@Z_Order_Item_ID", If(Z_Order_Item_ID, ""))
        cmd.Parameters.AddWithValue("@Order_Item_ID", If(Order_Item_ID, ""))
        cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date_Time, ""))
        cmd.Parameters.AddWithValue("@Employee", CB_D_Employee.Text)
        cmd.Parameters.AddWithValue("@Description", CB_D_Item_Description.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Print_Setting_Orders.Show()
    End Sub
    ''' <summary>
    ''' Loads the undeleted items of the order in T_O_ID, newest first. It then totals their charges
    ''' into T_D_Charge, their stone prices into Stone_Price, and both together into Total_Price.
    ''' Here grid 8 is Charge, 9 Status, 10 the hidden Entry_Date_Time and 11 Stone_Price.
    ''' </summary>
    Public Sub Load_Order_Items()
        sql = "Select ID as [Order Item#],Description,Employee,Weight_Before,Weight_After,Weight_CT,Loss,Charge,Status,Entry_Date_Time,Stone_Price,Total_Price from Setting_order_items where O_ID =@O_ID and delete_flag='0'  order by id desc "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@O_ID", T_O_ID.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Order_Items.DataSource = dt
        DG_Order_Items.Columns(10).Visible = False
        T_D_Charge.Text = "0"
        Stone_Price = "0"
        Dim i As Integer = 0
        ' Stops before the last grid row. Example: charges 10 and 20, with stone prices 5 and
        ' empty, end with T_D_Charge 30, Stone_Price 5 and Total_Price 35. With no item rows,
        ' Total_Price keeps its earlier value.
        Do While i < DG_Order_Items.Rows.Count - 1
            Dim y = DG_Order_Items.Item(9, i).Value.ToString.Trim
            If DG_Order_Items.Item(9, i).Value.ToString.Trim = "Completed" Then
                DG_Order_Items.Rows(i).DefaultCellStyle.BackColor = Color.Red
                DG_Order_Items.Rows(i).DefaultCellStyle.ForeColor = Color.White
            Else
                DG_Order_Items.Rows(i).DefaultCellStyle.BackColor = Color.White
                DG_Order_Items.Rows(i).DefaultCellStyle.ForeColor = Color.Black
            End If
            T_D_Charge.Text = CDbl(T_D_Charge.Text) + CDbl(DG_Order_Items.Item(8, i).Value.ToString)
            ' An empty stone price is skipped so CDbl does not fail. Stone_Price is reset to "0"
            ' before the loop, so it holds only this order's stone prices.
            If Not DG_Order_Items.Item(11, i).Value.ToString = "" Then
                Stone_Price = CDbl(Stone_Price) + CDbl(DG_Order_Items.Item(11, i).Value.ToString)
            End If
            ' Total_Price is recomputed on every pass, so after the loop it holds the full order
            ' total.
            Total_Price = CDbl(T_D_Charge.Text) + CDbl(Stone_Price)
            DG_Order_Items.Rows(i).Selected = False
            i += 1
        Loop
    End Sub
    ''' <summary>
    ''' Only a change to the after-weight box triggers the recalculation. Edits to the before-weight
    ''' or CT boxes show up on the next after-weight change.
    ''' </summary>
    Private Sub T_D_Weight_After_TextChanged(sender As Object, e As EventArgs) Handles T_D_Weight_After.TextChanged
        Trigger_Weight_Loss()
    End Sub

    Sub Trigger_Weight_Loss()
        ' Blank boxes become "0" so CDbl can parse them. Setting the after-weight box raises
        ' TextChanged again, which re-enters this method once with "0".
        If T_D_Weight_After.Text = "" Then
            T_D_Weight_After.Text = "0"
        End If
        If T_D_Weight_Before.Text = "" Then
            T_D_Weight_Before.Text = "0"
        End If
        If T_D_Weight_CT.Text = "" Then
            T_D_Weight_CT.Text = "0"
        End If
        ' A lone "." cannot be converted yet, so the loss is left as it was until a digit follows.
        If T_D_Weight_After.Text = "." Or T_D_Weight_Before.Text = "." Then
            Exit Sub
        End If
        ' Loss is before minus after, plus the CT total divided by 5. Example: before 12.5, after
        ' 11.8 and CT 2 give 0.7 + 0.4. The raw double is about 1.1000000000000012, which rounding
        ' to 3 places turns into 1.1.
        Total_Weight_Grams = CDbl(T_D_Weight_CT.Text) / 5
        T_D_Weight_Loss.Text = (CDbl(T_D_Weight_Before.Text) - CDbl(T_D_Weight_After.Text)) + CDbl(Total_Weight_Grams)
        T_D_Weight_Loss.Text = Math.Round(CDbl(T_D_Weight_Loss.Text), 3)
    End Sub
    Public Sub Load_Order_Item_Details()
        If Order_Item_ID = "" Then
            sql = " Select ID,Shape,Size,Type,Qty,Weight_Ct,Total_Weight_G,Price,S_ID From  Setting_Order_Item_Details  where id ='0'"
        Else
            sql = "select ID,Shape,Size,Type,Qty,Weight_Ct,Total_Weight_G,Price,S_ID From  Setting_Order_Item_Details  where OI_ID=@OI_ID and delete_Flag='0' order by id asc"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@OI_ID", If(Order_Item_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Order_Item_Details.DataSource = dt
        DG_Order_Item_Details.Columns(1).Visible = False

        ' Overwrites the Stone_Price that Load_Order_Items computed, so whichever loader ran last
        ' owns that value.
        Stone_Price = "0"
        T_Qty_Used.Text = "0"
        T_D_Weight_CT.Text = "0"
        Try
            Dim I As Integer = 0
            ' Example: rows with Weight_Ct 1.5 and 2.25, Qty 3 and 4, and Price 100 and 50 give CT
            ' 3.75, qty used 7 and stone price 150. Both Type branches add the quantity the same
            ' way. A non-numeric cell throws, and the empty Catch then keeps the partial totals.
            Do
                T_D_Weight_CT.Text = CDbl(T_D_Weight_CT.Text) + CDbl(DG_Order_Item_Details.Item(6, I).Value.ToString)
                If DG_Order_Item_Details.Item(4, I).Value.ToString = "QTY PROVIDED" Then
                    T_Qty_Used.Text = CInt(T_Qty_Used.Text) + CInt(DG_Order_Item_Details.Item(5, I).Value.ToString)
                Else
                    T_Qty_Used.Text = CInt(T_Qty_Used.Text) + CInt(DG_Order_Item_Details.Item(5, I).Value.ToString)
                End If
                Stone_Price = CDbl(Stone_Price) + CDbl(DG_Order_Item_Details.Item(8, I).Value.ToString)
                I += 1
            Loop Until I = DG_Order_Item_Details.Rows.Count - 1
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Puts the item panel back into add mode. Clearing the fields empties Order_Item_ID first, so
    ''' both detail reloads after it select nothing for an item.
    ''' </summary>
    Private Sub B_Refresh_Items_Click(sender As Object, e As EventArgs) Handles B_Refresh_Items.Click
        B_Add_Item.Visible = True
        B_Update_Item.Visible = False
        B_Delete_Item.Visible = False
        B_Print_Order_Item.Visible = False
        Clear_Order_Item_Fields()
        Load_Order_Item_Details()
        B_Refresh_Item_Details_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Blanking T_D_Weight_Before and then T_D_Weight_After fires the weight-loss recalculation,
    ''' which puts "0" back into those two boxes. The CT and loss boxes are blanked afterwards and
    ''' stay empty.
    ''' </summary>
    Sub Clear_Order_Item_Fields()
        Order_Item_ID = ""
        CB_D_Item_Description.Text = ""
        CB_D_Employee.Text = ""
        T_D_Weight_Before.Text = ""
        T_D_Weight_After.Text = ""
        T_D_Weight_CT.Text = ""
        T_D_Weight_Loss.Text = ""
        T_D_Charge.Text = ""
        CB_D_Status.Text = ""
    End Sub
    ''' <summary>
    ''' Needs a selected row; the last grid row is ignored. The order fields and the shared
    ''' Entry_Date, C_ID and Mobile are set before the two loads, because those loads filter on
    ''' T_O_ID and Entry_Date.
    ''' </summary>
    Private Sub DG_Orders_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Orders.CellContentClick
        If Not DG_Orders.SelectedRows(0).Index = DG_Orders.RowCount - 1 Then
            TC_Setting.Controls.Add(TP_Details)
            T_O_ID.Text = DG_Orders.Item(1, DG_Orders.SelectedRows(0).Index).Value.ToString
            Entry_Date = DG_Orders.Item(2, DG_Orders.SelectedRows(0).Index).Value.ToString
            T_Client_Name.Text = DG_Orders.Item(3, DG_Orders.SelectedRows(0).Index).Value.ToString
            CB_Status.Text = DG_Orders.Item(4, DG_Orders.SelectedRows(0).Index).Value.ToString
            C_ID = DG_Orders.Item(6, DG_Orders.SelectedRows(0).Index).Value.ToString
            Mobile = DG_Orders.Item(7, DG_Orders.SelectedRows(0).Index).Value.ToString
            ' Swaps the main tab for the details tab, so only one of the two is in the tab
            ' control.
            TC_Setting.Controls.Remove(TP_Main)
            TC_Setting.SelectTab(TP_Details)
            TP_Details.Show()
            T_Barcode_Scan.Focus()
            Load_Invoice_Details()
            Load_Order_Items()
        End If
    End Sub

    Private Sub B_Refresh_Item_Details_Click(sender As Object, e As EventArgs) Handles B_Refresh_Item_Details.Click
        B_Add_Item_Details.Visible = True
        Clear_Order_Item_Details_Fields()
        Load_Order_Item_Details()
    End Sub
    ''' <summary>
    ''' Also resets the shared supplier ID S_ID along with the visible detail inputs.
    ''' </summary>
    Public Sub Clear_Order_Item_Details_Fields()
        CB_D_Shape.Text = ""
        T_D_Qty.Clear()
        S_ID = ""
        T_Supplier_Name.Clear()
        T_Stones_Price.Clear()
        CB_D_Size.Text = ""
        T_D_Weight_Stone.Clear()
    End Sub
    Private Sub DG_Invoice_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Invoice.CellContentClick
        If Not DG_Invoice.SelectedRows(0).Index = DG_Invoice.RowCount - 1 And Not DG_Invoice.Item(1, DG_Invoice.SelectedRows(0).Index).Value.ToString = "Pending" Then
        End If
    End Sub
    ''' <summary>
    ''' Only a selected, pending invoice line that is not the last grid row can be deleted. The
    ''' confirmation defaults to No.
    ''' </summary>
    Sub Delete_Entry()
        If Not DG_Invoice.SelectedRows(0).Index = DG_Invoice.RowCount - 1 And DG_Invoice.Item(10, DG_Invoice.SelectedRows(0).Index).Value.ToString = "Pending" Then
            Dim q = LocalizedMsgBox("Are you sure you want to Delete the selected Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !")
            If q = vbYes Then
                ' The delete is soft: the row is flagged with the time and the uppercased login
                ' user. Because the reload filters on Delete_Flag='0', the line disappears and the
                ' subtotal is recomputed without it.
                sql = "Update Setting_Invoice_Details set Delete_Flag='1', Delete_Date=@Delete_Date,Delete_User=@Delete_User where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG_Invoice.Item(1, DG_Invoice.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                Load_Invoice_Details()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sends the client an SMS built from SMS_Body plus the balance. Any failure ends the method
    ''' silently through the empty Catch.
    ''' </summary>
    Sub Send_SMS_To_Client()
        Try
            sql = " select max(Bulk_ID) from Bulk_SMS_Details "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            ' MAX over an empty table yields a null cell, whose text is "". The first batch
            ' therefore gets ID 1, and each later one gets the highest existing ID plus 1.
            Bulk_ID = DG_TEMP.Item(0, 0).Value.ToString
            If Bulk_ID = "" Then
                Bulk_ID = "1"
            Else
                Bulk_ID = CInt(Bulk_ID) + 1
            End If
            Dim MID As String
            MID = Mobile
            Dim Mobile_Number As String
            ' Example: "03123456" drops its leading 0 and becomes "9613123456". Any other
            ' 8-character number, such as "71123456", becomes "96171123456".
            If Mobile.StartsWith("03") And Mobile.Length = 8 Then
                Mobile_Number = "961" & Mobile.Substring(1, 7)
            ElseIf Mobile.Length = 8 Then
                Mobile_Number = "961" & Mobile
            Else
                ' Numbers of any other length are not sent.
                Exit Sub
            End If
            ' The fallback name is written into the visible client box itself, and it stays there
            ' after the send.
            If T_Client_Name.Text = "" Then
                T_Client_Name.Text = "Valuable Customer"
            End If
            ' The balance is appended to the shared SMS_Body, so SMS_Body must already hold the
            ' message text before this call.
            SMS_Body = SMS_Body & vbNewLine & "Balance: $" & Balance_After & vbNewLine
            MID = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile_Number, "Dear " & T_Client_Name.Text & " " & SMS_Body, Frm_Main.Sender_ID)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Fills the invoice print table with one row per invoice line. The header values (client,
    ''' subtotal, discount, total, balance) are repeated on every row.
    ''' </summary>
    Sub Print_Invoice()
        sql = " Truncate table Z_Setting_Invoice"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Dim I As Short = 0
        Do While I < DG_Invoice.Rows.Count - 1
            sql = "insert into Z_Setting_Invoice (O_ID,Description,Price,Stone_Price,Total_Price,Qty,C_ID,Client,Entry_Date,Subtotal,Discount,Total,Balance) values (@O_ID,@Description,@Price,@Stone_Price,@Total_Price,@Qty, @C_ID,@Client,@Entry_Date,@Subtotal,@Discount,@Total,@Balance)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@O_ID", If(I_ID, ""))
            cmd.Parameters.AddWithValue("@Description", DG_Invoice.Item(2, I).Value.ToString)
            cmd.Parameters.AddWithValue("@Price", DG_Invoice.Item(6, I).Value.ToString)
            ' Joins the CT weight and the stone price into one field. Example: weight "2" and
            ' price "150" become "2Ct :150".
            cmd.Parameters.AddWithValue("@Stone_Price", DG_Invoice.Item(5, I).Value.ToString & "Ct :" & DG_Invoice.Item(7, I).Value.ToString)
            cmd.Parameters.AddWithValue("@Total_Price", DG_Invoice.Item(8, I).Value.ToString)
            cmd.Parameters.AddWithValue("@Qty", DG_Invoice.Item(9, I).Value.ToString)
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            ' Apostrophes in the client name are replaced by spaces before it is stored.
            cmd.Parameters.AddWithValue("@Client", Replace(T_Client_Name.Text, "'", " "))
            cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date_Time, ""))
            cmd.Parameters.AddWithValue("@Subtotal", T_Subtotal.Text)
            cmd.Parameters.AddWithValue("@Discount", T_Discount.Text)
            cmd.Parameters.AddWithValue("@Total", T_Total.Text)
            cmd.Parameters.AddWithValue("@Balance", If(Balance_After, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            I += 1
        Loop
        ' T_Discount must hold a number here, since the loader clears it. A positive discount
        ' selects the layout with a discount, and zero selects the one without.
        If CDbl(T_Discount.Text) > 0 Then
            Frm_Print_Setting_Invoice.Show()
        Else
            Frm_Print_Setting_Invoice_No_Discount.Show()
        End If

        Save_Operation = 1
    End Sub

    Private Sub CB_Broken_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Broken.CheckedChanged


        ' Checking Broken unchecks Return, so the two cannot both be checked through this box.
        If CB_Broken.Checked Then
            CB_Return.Checked = False

        End If
    End Sub
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles B_Load_Client.Click
        ' Receiver is set before Show, so the lookup form has it when it opens.
        Frm_LookUp.Receiver = "Setting Supplier"
        Frm_LookUp.Show()
    End Sub

    Private Sub B_Push_Status_Click(sender As Object, e As EventArgs) Handles B_Push_Status.Click
        Push_Online_Status()
    End Sub

    ''' <summary>
    ''' Writes the checkbox state as "1" or "0" into the tracking status column picked by Row_Num.
    ''' Row 0 maps to Status1_Flag through row 4 to Status5_Flag. Row_Num is set by
    ''' DG_Status_CellContentClick, which is also the only place here that shows the checkbox, so a
    ''' status row must be clicked first.
    ''' </summary>
    Private Sub B_Update_Status_Online_Click(sender As Object, e As EventArgs) Handles B_Update_Status_Online.Click
        Dim StatusFlag As String
        If CB_Status_Online.Checked Then
            StatusFlag = "1"
        Else
            StatusFlag = "0"
        End If
        If Row_Num = 0 Then
            ' Update status on tacking 
            sql = " Update Tracking_Details set Status1_Flag=@StatusFlag, 
              Order_Description=@Order_Description, 
                Expected_End_Date=@Expected_End_Date 
            where Order_Number=@Order_Number 
            and Shop_Name= @Shop_Name "
        ElseIf Row_Num = 1 Then
            ' Update status on tacking 
            sql = " Update Tracking_Details set Status2_Flag=@StatusFlag, 
              Order_Description=@Order_Description, 
                Expected_End_Date=@Expected_End_Date 
            where Order_Number=@Order_Number 
            and Shop_Name= @Shop_Name "
        ElseIf Row_Num = 2 Then
            ' Update status on tacking 
            sql = " Update Tracking_Details set Status3_Flag=@StatusFlag, 
              Order_Description=@Order_Description, 
                Expected_End_Date=@Expected_End_Date 
            where Order_Number=@Order_Number 
            and Shop_Name= @Shop_Name "
        ElseIf Row_Num = 3 Then
            ' Update status on tacking 
            sql = " Update Tracking_Details set Status4_Flag=@StatusFlag, 
              Order_Description=@Order_Description, 
                Expected_End_Date=@Expected_End_Date 
            where Order_Number=@Order_Number 
            and Shop_Name= @Shop_Name "
        ElseIf Row_Num = 4 Then
            ' Update status on tacking 
            sql = " Update Tracking_Details set Status5_Flag=@StatusFlag, 
              Order_Description=@Order_Description, 
                Expected_End_Date=@Expected_End_Date 
            where Order_Number=@Order_Number 
            and Shop_Name= @Shop_Name "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@StatusFlag", StatusFlag)
        cmd.Parameters.AddWithValue("@Order_Description", If(S_PDescription, ""))
        cmd.Parameters.AddWithValue("@Expected_End_Date", DTP_Expected_Delivery_Date.Text)
        cmd.Parameters.AddWithValue("@Order_Number", If(S_PID, ""))
        ' Rows are matched on both the order number S_PID and this business's name, so another
        ' shop's order with the same number is not touched.
        cmd.Parameters.AddWithValue("@Shop_Name", If(Frm_Main.Business_Name, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Load_Local_Status_Grid()
        ' Hiding the checkbox after saving requires another status row click before the next
        ' update.
        CB_Status_Online.Visible = False
    End Sub

    Private Sub DG_Status_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Status.CellContentClick
        CB_Status_Online.Visible = True
        Row_Num = DG_Status.SelectedRows(0).Index
        ' Pre-ticks the checkbox from the row's current flag in column 2, where only a trimmed "1"
        ' counts as set.
        If DG_Status.Item(2, DG_Status.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
            CB_Status_Online.Checked = True
        Else
            CB_Status_Online.Checked = False
        End If
    End Sub
End Class
