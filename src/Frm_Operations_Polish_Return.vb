' Records a return against a polish order invoice. On opening, it reserves a return number and
' inserts its header row. The user then picks invoice lines, which moves quantities into return
' detail rows. Saving writes the totals, credits the client's statement and balance, then stages
' and shows a printout. Setting Receiver to "PRINT" reprints an existing return, and the only
' table written in that mode is the print staging table. Every query opens and closes the one
' shared connection around a single statement, and the save and Skip_Close_Confirmation flags
' carry state from saving to the closing prompt.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Operations_Polish_Return
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Address and MOF are read only when building the printout.
    ''' </summary>
    Public Address As String
    Public MOF As String
    Public Currency As String
    Public Equivalent_LBP As String
    ''' <summary>
    ''' A value of "PRINT" selects reprint mode throughout the form; any other value, including
    ''' none, means a new return.
    ''' </summary>
    Public Receiver As String
    ''' <summary>
    ''' Set to 1 once the return is saved, and from the start in reprint mode; the closing prompt
    ''' and the save button's error handler read it.
    ''' </summary>
    Dim save As Integer
    ''' <summary>
    ''' Set to 1 just before the form closes itself after printing, so FormClosing skips its
    ''' confirmation.
    ''' </summary>
    Dim Skip_Close_Confirmation As Integer
    Dim VAT As String
    ''' <summary>
    ''' Date put on the printout: the load time for a new return, or T_Entry_Date's text for a
    ''' reprint.
    ''' </summary>
    Dim Return_Date As String
    Dim currencies As New List(Of CurrencyInfo)
    Dim QTY_SQM As String
    Dim Qty_SQM_Stock As String
    Dim QTY_BOX As String
    Dim SQM_PER_BOX As String
    Dim QTY_BOX_Stock As String
    Dim Total_Price As String
    Dim Item_Discount As String
    Dim Final_Price As String
    Dim Total_Cost As String


    Private Sub DG_Return_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Return_Details.CellContentClick
        If Receiver <> "PRINT" Then

        End If

    End Sub

    Private Sub Frm_Operations_Polish_Return_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        con = New SqlConnection
        ' The first entry in the appSettings section is taken as the connection string.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Skip_Close_Confirmation = 0
        save = 0

        If Receiver <> "PRINT" Then

            T_Entry_Date.Text = Now

            ' MAX over an empty table still returns one row holding NULL, which shows in the grid
            ' as an empty string; that case starts numbering at 1 and sets valu so the number is
            ' not then incremented.
            sql = " select max(cast(R_ID as int))  from Polish_Order_Return "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim TABLE As New DataTable

            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(TABLE)
            con.Close()
            DG_Temp.DataSource = TABLE

            T_Return_Number.Text = DG_Temp(0, 0).Value.ToString()

            Dim valu As Integer = 0

            If T_Return_Number.Text = "" Then
                valu = 1
                T_Return_Number.Text = "1"
            End If

            Return_Date = Now


            ' When the highest return is not 1, it is checked for being an unsaved draft: only
            ' Save_Return sets Total, so a NULL total means the form that created this return
            ' closed without saving.
            If T_Return_Number.Text <> "1" Then

                sql = " select total FROM Polish_Order_Return  where R_ID=@R_ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
                adp = New SqlDataAdapter(cmd)
                Dim TABLE4 As New DataTable

                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(TABLE4)
                con.Close()
                DG_DROP.DataSource = TABLE4

                ' An unsaved draft is removed and its number reused. The quantity update must run
                ' before the detail delete, because it sums that return's detail rows.
                If DG_DROP(0, 0).Value.ToString() = "" Then

                    sql = " delete Polish_Order_Return where R_ID=@R_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' Its lines' quantities go back to the invoice lines they were taken from (same
                    ' invoice, description and price), so that they can be returned again.
                    sql = " update Polish_Order_Details set qty_r = qty_r + (select sum(R.Qty) from Polish_Order_Return_Details R where R.R_ID=@R_ID and R.O_ID=Polish_Order_Details.O_ID and R.Description=Polish_Order_Details.Description and R.Price=Polish_Order_Details.Price)
                        where ID in (select min(D.ID) from Polish_Order_Details D, Polish_Order_Return_Details R where R.R_ID=@R_ID and D.O_ID=R.O_ID and D.Description=R.Description and D.Price=R.Price group by R.ID)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    sql = " delete Polish_Order_Return_Details where R_ID=@R_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                Else

                    ' The highest return was saved, so the new one takes the next number, e.g. 41
                    ' becomes 42.
                    T_Return_Number.Text = CInt(T_Return_Number.Text) + 1

                End If

            Else

                ' Reached when the highest number is 1 (valu 0) or the table was empty (valu 1);
                ' only the first case is incremented, to 2.
                If valu = 0 Then

                    T_Return_Number.Text = CInt(T_Return_Number.Text) + 1

                End If

            End If

            ' The header row is inserted now, before any line is chosen, so detail rows can use
            ' its R_ID; its totals stay NULL until Save_Return runs.
            sql = " Insert Into Polish_Order_Return ( Operation_Day,Operation_Day_Order_Id,Shift_Id,Counter,R_ID,O_ID,Entry_Date,Employee) values (@Operation_Day,@Operation_Day_Order_Id,@Shift_Id,@Counter,@R_ID,@O_ID,@Entry_Date,@Employee)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Operation_Day", If(Frm_Main.Operation_Day, ""))
            cmd.Parameters.AddWithValue("@Operation_Day_Order_Id", If(Frm_Main.Operation_Day_Order_ID, ""))
            cmd.Parameters.AddWithValue("@Shift_Id", If(Frm_Main.Shift_Id, ""))
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
            cmd.Parameters.AddWithValue("@O_ID", T_Invoice_Number.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", If(Return_Date, ""))
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            load_Sales_Charge_Details()

        Else
            ' A reprint prints the return's date, which its look-up put in T_Entry_Date.
            Return_Date = T_Entry_Date.Text
            ' In reprint mode save is 1 from the start, so closing never demands a save, and the
            ' grid shows the stored return lines.
            B_Save_Close.Text = "Print Invoice Return"
            save = 1
            load_Order_Return_Details()
        End If

    End Sub

    ''' <summary>
    ''' Lists in DG_Buffer the invoice lines that still have quantity left to return (Qty_R above
    ''' 0); it is called on load and after each pick, so exhausted lines drop out.
    ''' </summary>
    Public Sub load_Sales_Charge_Details()
        sql = "Select ID, Description,Price,Qty_R,Total_Price,Vat_Percentage,VAT_AMOUNT 
                from Polish_Order_Details where QTY_R > 0 and O_ID = @O_ID  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@O_ID", T_Invoice_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim TABLE As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(TABLE)
        con.Close()
        DG_Buffer.DataSource = TABLE

        ' Column 1 holds the line ID and is hidden. The click handler reads the ID there,
        ' Description at 2, Price at 3, remaining Qty_R at 4 and the VAT percentage at 6.
        DG_Buffer.Columns(1).Visible = False

    End Sub

    ''' <summary>
    ''' Shows the return's detail rows not flagged as deleted; Print_Return reads Description
    ''' through Total_TTC from columns 2 to 8 of this grid.
    ''' </summary>
    Public Sub load_Order_Return_Details()
        sql = "Select ID,Description,Price,Qty,Total_Price,VAT_Percentage,VAT_Amount,Total_TTC 
        from Polish_Order_Return_Details where R_ID =@R_ID and ( Delete_Flag<>'1' or delete_Flag is null) "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim TABLE As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(TABLE)
        con.Close()
        DG_Return_Details.DataSource = TABLE

        DG_Return_Details.Columns(1).Visible = False

    End Sub

    ''' <summary>
    ''' Sums the return's detail rows into the total boxes, then applies the discount. With no rows
    ''' the sums are NULL and show empty, and only the subtotal is turned into 0 and rounded to two
    ''' places.
    ''' </summary>
    Public Sub Load_Return_Sum()
        sql = " select sum(Total_Price),Sum(VAT_AMOUNT),Sum(TOTAL_TTC)  from Polish_Order_Return_Details where R_ID =@R_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim TABLE6 As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(TABLE6)
        con.Close()
        DG_Temp.DataSource = TABLE6

        T_Subtotal.Text = DG_Temp(0, 0).Value.ToString()
        T_Total_TAX.Text = DG_Temp(1, 0).Value.ToString()
        T_Total_TTC.Text = DG_Temp(2, 0).Value.ToString()

        T_Subtotal.Text = DG_Temp(0, 0).Value.ToString()
        If T_Subtotal.Text = "" Then
            T_Subtotal.Text = "0"
        End If
        T_Subtotal.Text = Math.Round(CDbl(T_Subtotal.Text), 2)

        Trigger_Discount()
    End Sub

    ''' <summary>
    ''' Applies T_Discount as a percentage to the subtotal and the tax, then rebuilds the TTC from
    ''' them; with no discount, the summed tax and TTC are left as they are. E.g. subtotal 200, tax
    ''' 22, discount 10 gives total 180, tax 19.8 and TTC 199.8.
    ''' </summary>
    Public Sub Trigger_Discount()
        If T_Discount.Text = "" Then
            T_Total.Text = T_Subtotal.Text
        Else
            T_Total.Text = CDbl(T_Subtotal.Text) - (CDbl(T_Subtotal.Text) * 0.01 * CDbl(T_Discount.Text))
            T_Total.Text = Math.Round(CDbl(T_Total.Text), 2)

            T_Total_TAX.Text = CDbl(T_Total_TAX.Text) - (CDbl(T_Total_TAX.Text) * 0.01 * CDbl(T_Discount.Text))
            T_Total_TAX.Text = Math.Round(CDbl(T_Total_TAX.Text), 2)

            T_Total_TTC.Text = CDbl(T_Total_TAX.Text) + CDbl(T_Total.Text)
            T_Total_TTC.Text = Math.Round(CDbl(T_Total_TTC.Text), 2)
        End If
    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles BP_CLOSE.Click
        Me.Close()
    End Sub



    Private Sub T_Discount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Discount.KeyPress
        ' Every keystroke is swallowed, so the discount box can't be typed into and only changes
        ' through code.
        e.Handled = True
    End Sub



    Private Sub DG_Buffer_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Buffer.CellContentClick

        ' Clicks while the grid's last row is selected are ignored.
        If (DG_Buffer.SelectedRows(0).Index <> DG_Buffer.RowCount - 1) Then

            If T_Item_Qty.Text = "" Then
                T_Item_Qty.Text = "1"
            End If

            ' The requested quantity may not exceed the line's remaining Qty_R, and a blank box
            ' counts as 1. This check also runs in reprint mode, where nothing is written
            ' afterwards.
            If CDbl(T_Item_Qty.Text) > CDbl(DG_Buffer(4, DG_Buffer.SelectedRows(0).Index).Value.ToString) Then
                Cls_Other_Functions.LocalizedMsgBox("Return Qty Can't be greater than Remaining QTY", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            If Receiver <> "PRINT" Then

                If T_Item_Qty.Text = "" Then
                    T_Item_Qty.Text = "1"
                End If

                T_ID.Text = DG_Buffer(1, DG_Buffer.SelectedRows(0).Index).Value.ToString()
                Dim val5 As String = T_Item_Qty.Text
                ' Net total, VAT and TTC for the returned quantity, with the last two rounded to
                ' two places; e.g. price 15, quantity 2 and VAT 11 give 30, 3.3 and 33.3.
                Dim val7 As String = CDbl(DG_Buffer(3, DG_Buffer.SelectedRows(0).Index).Value.ToString()) * CDbl(val5)
                Dim VAT_Percentage As String = DG_Buffer(6, DG_Buffer.SelectedRows(0).Index).Value.ToString()
                Dim Vat_am101 As String = Math.Round(CDbl(val7) * 0.01 * CDbl(VAT_Percentage), 2)
                Dim Vat_am102 As String = Math.Round(CDbl(Vat_am101) + CDbl(val7), 2)

                sql = " Insert Into Polish_Order_Return_Details ( R_ID,O_ID,Entry_Date,Description,Price,Qty,Total_Price,
                    VAT_Percentage,VAT_Amount,Total_TTC) values (@R_ID,@O_ID,@Entry_Date,
                      @Description,
                      @Price,
                      @Qty,@Total_Price,@VAT_Percentage,@VAT_Amount,@Total_TTC )"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
                cmd.Parameters.AddWithValue("@O_ID", T_Invoice_Number.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", T_Entry_Date.Text)
                cmd.Parameters.AddWithValue("@Description", DG_Buffer(2, DG_Buffer.SelectedRows(0).Index).Value.ToString())
                cmd.Parameters.AddWithValue("@Price", DG_Buffer(3, DG_Buffer.SelectedRows(0).Index).Value.ToString())
                cmd.Parameters.AddWithValue("@Qty", val5)
                cmd.Parameters.AddWithValue("@Total_Price", val7)
                cmd.Parameters.AddWithValue("@VAT_Percentage", VAT_Percentage)
                cmd.Parameters.AddWithValue("@VAT_Amount", Vat_am101)
                cmd.Parameters.AddWithValue("@Total_TTC", Vat_am102)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


                ' The picked quantity is taken off the invoice line's returnable quantity; the
                ' draft cleanup on load adds it back if this return is never saved.
                sql = " Update Polish_Order_Details set qty_r = qty_r - @Qty
                    where  id =@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Qty", T_Item_Qty.Text)
                cmd.Parameters.AddWithValue("@ID", T_ID.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                T_Item_Qty.Clear()
                T_Item_Qty.Focus()
                ' All three views are reloaded so the remaining quantities, return lines and
                ' totals match the database.
                load_Sales_Charge_Details()
                load_Order_Return_Details()
                Load_Return_Sum()
            End If
        End If

    End Sub

    Private Sub B_Save_Close_Click(sender As Object, e As EventArgs) Handles B_Save_Close.Click
        ' The button is hidden first so a second click can't save twice. If an error is caught
        ' below, it is reported and the button is shown again unless the return was saved.
        B_Save_Close.Visible = False
        Try
            ' A reprint only rebuilds the printout, while a new return is saved first.
            ' Print_Return reports its own errors and returns, so the form still closes if staging
            ' the printout failed.
            If Receiver = "PRINT" Then
                Print_Return()
                Skip_Close_Confirmation = 1
                Me.Close()
            Else
                ' A row count of 1 is treated as a return with no lines, matching Print_Return,
                ' which takes Rows.Count minus 1 as the line count.
                If DG_Return_Details.RowCount = 1 Then
                    Cls_Other_Functions.LocalizedMsgBox("There are no Returned items!", MsgBoxStyle.Information, "")
                    B_Save_Close.Visible = True
                    Exit Sub
                Else
                    Save_Return()
                    save = 1
                    Print_Return()
                    Skip_Close_Confirmation = 1
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
            ' The button comes back only when nothing was saved or in reprint mode, so retrying
            ' can't credit a saved return twice.
            If save = 0 Or Receiver = "PRINT" Then B_Save_Close.Visible = True
        End Try

    End Sub

    ''' <summary>
    ''' Writes the final totals and client ID onto the header row, then credits the client. The
    ''' statement entry and the client's account balance both take the balance after the return.
    ''' </summary>
    Public Sub Save_Return()

        sql = "Update Polish_Order_Return set Subtotal=@Subtotal,
            discount=@Discount,Total=@Total,Total_TAX=@Total_TAX,
            Total_TTC=@Total_TTC,
           C_ID=@C_ID where R_ID=@R_ID"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Subtotal", T_Subtotal.Text)
        cmd.Parameters.AddWithValue("@Discount", T_Discount.Text)
        cmd.Parameters.AddWithValue("@Total", T_Total.Text)
        cmd.Parameters.AddWithValue("@Total_TAX", T_Total_TAX.Text)
        cmd.Parameters.AddWithValue("@Total_TTC", T_Total_TTC.Text)
        cmd.Parameters.AddWithValue("@C_ID", T_C_ID.Text)
        cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        ' The return's TTC lowers the client's balance, e.g. 500 before and 199.8 TTC leaves
        ' 300.2.
        T_Balance_After.Text = CDbl(T_Balance_Before.Text) - CDbl(T_Total_TTC.Text)

        ' Debit is 0 and Credit is the TTC; the reference 'INV RETURN' and priority '5' are fixed
        ' for returns.
        sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'INV RETURN',@C_ID,@R_ID,'5')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", T_Entry_Date.Text)
        cmd.Parameters.AddWithValue("@Credit", T_Total_TTC.Text)
        cmd.Parameters.AddWithValue("@Balance_Before", T_Balance_Before.Text)
        cmd.Parameters.AddWithValue("@Balance_After", T_Balance_After.Text)
        cmd.Parameters.AddWithValue("@C_ID", T_C_ID.Text)
        cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = " Update clients set Last_Transaction_Date=@Last_Transaction_Date,Account_Balance = @Account_Balance where ID=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Last_Transaction_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Account_Balance", T_Balance_After.Text)
        cmd.Parameters.AddWithValue("@ID", T_C_ID.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        save = 1

    End Sub

    ''' <summary>
    ''' Rebuilds the Z_Polish staging table with one row per return line, each carrying the header,
    ''' client and total values, then opens the print form.
    ''' </summary>
    Public Sub Print_Return()
        Try

            ' All rows in Z_Polish are removed, not just this return's, so the table holds only
            ' the latest printout.
            sql = " delete Z_Polish "
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Dim i As Int16 = 0
            ' Rows.Count minus 1 is taken as the number of return lines: with 3 lines the grid has
            ' 4 rows, and the loop writes rows 0, 1 and 2. The test comes after the body, so the
            ' body runs at least once.
            Do

                sql = "insert into Z_Polish (Address,R_ID,O_ID,Description,Price,Qty,Total_Price,Vat_Percentage, VAT_Amount,Total_After_VAT
                    ,C_ID,Client,MOF,Entry_Date,
                        Subtotal,Discount,Total , Total_VAT_Amount, Total_TTC,Balance) 
                      values (@Address,@R_ID,@O_ID,
                         @Description,
                        @Price,
                        @Qty, 
                         @Total_Price,
                          @Vat_Percentage,
                           @VAT_Amount,
                            @Total_After_VAT,
                                                      @C_ID,
                        @Client,
                        @MOF,@Entry_Date,
                        @Subtotal,@Discount,
                        @Total , @Total_VAT_Amount,
                               @Total_TTC,@Balance )"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Address", If(Address, ""))
                cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text.ToString)
                cmd.Parameters.AddWithValue("@O_ID", T_Invoice_Number.Text.ToString)
                cmd.Parameters.AddWithValue("@Description", DG_Return_Details(2, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Price", DG_Return_Details(3, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Qty", DG_Return_Details(4, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Total_Price", DG_Return_Details(5, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Vat_Percentage", DG_Return_Details(6, i).Value.ToString())
                cmd.Parameters.AddWithValue("@VAT_Amount", DG_Return_Details(7, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Total_After_VAT", DG_Return_Details(8, i).Value.ToString())
                cmd.Parameters.AddWithValue("@C_ID", T_C_ID.Text)
                cmd.Parameters.AddWithValue("@Client", T_Client.Text)
                cmd.Parameters.AddWithValue("@MOF", If(MOF, ""))
                cmd.Parameters.AddWithValue("@Entry_Date", If(Return_Date, ""))
                cmd.Parameters.AddWithValue("@Subtotal", T_Subtotal.Text)
                cmd.Parameters.AddWithValue("@Discount", T_Discount.Text)
                cmd.Parameters.AddWithValue("@Total", T_Total.Text)
                cmd.Parameters.AddWithValue("@Total_VAT_Amount", T_Total_TAX.Text)
                cmd.Parameters.AddWithValue("@Total_TTC", T_Total_TTC.Text)
                cmd.Parameters.AddWithValue("@Balance", T_Balance_After.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                i += 1
            Loop Until i = DG_Return_Details.Rows.Count - 1
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
            Exit Sub
        End Try

        ' The print form is shown only when staging in the block above has finished without error.
        Frm_Print_Polish_Return.Show()
    End Sub



    Private Sub T_Item_Qty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Item_Qty.KeyPress
        ' Allows digits, backspace (8) and a period (46), and a period only when the box has none
        ' yet.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If Me.T_Item_Qty.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Frm_Operations_Polish_Return_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Asked only when the form didn't close itself after printing. If the user confirms while
        ' picked lines are unsaved, closing is refused. With no lines, the empty header row stays,
        ' and the next load removes it as a draft if it is still the highest return above 1.
        If Skip_Close_Confirmation <> 1 Then

            If MessageBox.Show("Are you Sure you want to Close?", "Close Confirmaiton", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                If save = 0 And DG_Return_Details.RowCount <> 1 Then
                    Cls_Other_Functions.LocalizedMsgBox("You need to save before you close")
                    e.Cancel = True
                End If
            Else
                e.Cancel = True

            End If

        End If
    End Sub
End Class
