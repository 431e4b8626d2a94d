''' <summary>
''' Records daily transactions of gold and money, lists each day's entries, and builds day and
''' date-range totals for printing. A new entry takes its inputs from two handlers: the
''' transaction-type radio buttons, through Check_RB, set its type, and the weight box stores its
''' 18K and 995 equivalents in fields. The insert handler then saves the entry, reloads the grid and
''' clears the inputs. A day's totals are queried into the DS text boxes, saved as one summary row
''' per day, and copied into the Z_Daily_Transactions staging table before the report form opens;
''' range totals follow the same path through the R text boxes. All database work shares one
''' connection that each step opens and closes itself, and rows are removed only by setting
''' Delete_Flag to '1', which the listing and sum queries filter on.
''' </summary>
Public Class Frm_Operations_Daily_Transaction
    ''' <summary>
    ''' Shared by every method: each database step overwrites sql, cmd and adp before use, so none
    ''' of them carries meaning between calls.
    ''' </summary>
    Dim sql As String
    Dim Rest_API As String
    ''' <summary>
    ''' Created in the load handler and opened and closed around each single command, so it is
    ''' closed between handlers.
    ''' </summary>
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Client used for an entry when none has been chosen; the load handler sets it to "1".
    ''' </summary>
    Public Default_C_ID As String
    ''' <summary>
    ''' Set only by Check_RB from whichever transaction radio button is checked; it stays Nothing
    ''' until one of those handlers runs.
    ''' </summary>
    Public Transaction_Type As String
    ''' <summary>
    ''' Public, so it can be set from outside this form; an empty value means no client is selected.
    ''' </summary>
    Public C_ID As String

    ''' <summary>
    ''' Held as strings and computed by the weight TextChanged handler; the insert handler saves
    ''' whatever values the last weight change left here.
    ''' </summary>
    Public Equivalent_18K As String
    Public Equivalent_995 As String

    ''' <summary>
    ''' Price minus paid amount, computed at insert time and saved as the Remaining column.
    ''' </summary>
    Public Remaining_Amount As String
    ''' <summary>
    ''' Compared with the stock value box on save to decide whether a new stock value row is
    ''' written.
    ''' </summary>
    Public Total_Stock_Value As String

    ''' <summary>
    ''' Inserts one transaction for the picked day, then refreshes the grid and clears the inputs,
    ''' in that order.
    ''' </summary>
    Private Sub B_Update_Description_Click(sender As Object, e As EventArgs) Handles B_Update_Description.Click

        ' With no client picked, the entry is booked against Default_C_ID; C_ID itself is
        ' overwritten here and keeps that value until Clear_Fields or Button2 empties it.
        If C_ID = "" Then
            C_ID = Default_C_ID
        End If

        ' Blank numeric boxes become "0" so the CDbl calls below can convert them; any other
        ' non-numeric text still makes CDbl throw before anything is written.
        If T_DT_Weight.Text = "" Then
            T_DT_Weight.Text = "0"
        End If

        ' Setting the price fires T_DT_Price_TextChanged, which copies it into the paid box, so a
        ' blank price also turns the paid amount into "0" before the next check runs.
        If T_DT_Price.Text = "" Then
            T_DT_Price.Text = "0"
        End If

        If T_DT_Paid_Amount.Text = "" Then
            T_DT_Paid_Amount.Text = "0"
        End If

        ' Double result is stored as text; for example price 1000 and paid 400 give "600". The
        ' price handler copies price into paid, so this is 0 unless the paid box was edited after
        ' the price.
        Remaining_Amount = (CDbl(T_DT_Price.Text) - CDbl(T_DT_Paid_Amount.Text))

        ' Every value is sent as an NVarChar parameter, so the database performs any conversion of
        ' the numeric text.
        sql = "Insert into Daily_Transactions (Description,Operation_Day,C_ID,Transaction_Type,Stock_Type,Weight,Equivalent_18k,Equivalent_995,Price,Paid_Amount,Remaining,Delete_Flag) values ( @Description,@Operation_Day,@C_ID,@Transaction_Type,@Stock_Type,@Weight,@Equivalent_18k,@Equivalent_995,@Price,@Paid_Amount,@Remaining,@Delete_Flag) "
        cmd = New SqlClient.SqlCommand(sql, con)
        ' The day is stored as the date picker's display text, the same string that Load_Details
        ' and the day total queries compare with.
        cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = DTP_DT_Operation_Day.Text
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
        cmd.Parameters.Add("@Transaction_Type", SqlDbType.NVarChar).Value = Transaction_Type
        cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = CB_DT_Stock_Type.Text
        cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_DT_Weight.Text
        ' Equivalents are not recomputed here; they come from the last weight or stock type seen
        ' by the weight handler.
        cmd.Parameters.Add("@Equivalent_18k", SqlDbType.NVarChar).Value = Equivalent_18K
        cmd.Parameters.Add("@Equivalent_995", SqlDbType.NVarChar).Value = Equivalent_995
        cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = T_DT_Price.Text
        cmd.Parameters.Add("@Paid_Amount", SqlDbType.NVarChar).Value = T_DT_Paid_Amount.Text
        cmd.Parameters.Add("@Remaining", SqlDbType.NVarChar).Value = Remaining_Amount
        ' New rows start undeleted; the grid and total queries read only rows whose flag is '0'.
        cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_DT_Description.Text


        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Reloading before clearing shows the new row at the top, because Load_Details sorts by ID
        ' descending.
        Load_Details()

        ' Clearing also empties C_ID, so the next entry falls back to the default client unless
        ' one is chosen again.
        Clear_Fields()

    End Sub

    ''' <summary>
    ''' Resets the entry boxes for the next transaction; clearing the price fires its TextChanged
    ''' handler, which empties the paid box as well.
    ''' </summary>
    Sub Clear_Fields()

        T_DT_Description.Clear()
        C_ID = ""
        T_DT_Weight.Clear()
        T_DT_Price.Clear()
        T_DT_Paid_Amount.Clear()
        ' Stock type returns to 18K, the same type the weight handler assumes when the box is
        ' empty.
        CB_DT_Stock_Type.Text = "18K"

    End Sub

    ''' <summary>
    ''' Fills the grid with the picked day's undeleted transactions, newest first; it is called
    ''' after load, insert, delete and Button5.
    ''' </summary>
    Sub Load_Details()

        ' The join to Clients keeps only transactions whose C_ID matches a client row, and the day
        ' is matched by exact text equality with the picker value.
        sql = "Select t.ID,C.Name,Transaction_Type,Description,Stock_Type,Equivalent_18k,Equivalent_995,Price,Paid_Amount,Remaining From Daily_Transactions T, Clients C where C.ID=T.C_ID and Operation_Day=@Operation_Day and t.Delete_Flag='0' order by t.ID Desc"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = DTP_DT_Operation_Day.Text
        ' The adapter opens no connection of its own here because con is opened first and closed
        ' after Fill.
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        ' Binding a new DataTable replaces the previous rows completely instead of appending to
        ' them.
        DG_Details.DataSource = dt

        ' Column indexes count from zero in the order of the SELECT list.
        DG_Details.Columns(1).Visible = False


    End Sub
    ''' <summary>
    ''' Applies language and layout, opens no lasting connection, then shows the latest stock value
    ''' and today's grid.
    ''' </summary>
    Private Sub Frm_Operations_Daily_Transaction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlClient.SqlConnection
        ' The connection string is read by position, taking the first entry under appSettings, so
        ' the order of entries in the config file matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        Default_C_ID = "1"

        ' The newest stock value row comes first because rows are ordered by ID descending; the
        ' save handler appends new rows to this history.
        sql = "Select Stock_Value, Last_Modified  from Daily_Transactions_Stock_Value order by ID Desc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        ' Rows(0) needs at least one stock value row; with an empty table this throws during load,
        ' since no Try surrounds it.
        T_DS_Stock_Value.Text = dt.Rows(0).ItemArray(0).ToString()
        T_DS_Stock_Value_Last_Modified.Text = dt.Rows(0).ItemArray(1).ToString()
        Load_Details()


    End Sub

    ''' <summary>
    ''' Each transaction radio button routes its change to Check_RB, which rereads all of them.
    ''' </summary>
    Private Sub RB_Sales_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Sales.CheckedChanged
        Check_RB()

    End Sub

    Private Sub RB_Repairs_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Repairs.CheckedChanged
        Check_RB()


    End Sub

    ''' <summary>
    ''' Clicking cell content in the grid asks to soft-delete the selected transaction.
    ''' </summary>
    Private Sub DG_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Details.CellContentClick
        ' The grid's last row is skipped, so clicking it never deletes anything.
        If DG_Details.SelectedRows(0).Index <> DG_Details.RowCount - 1 Then

            Dim Output As Object
            ' The default button is No (the second button), so pressing Enter cancels the delete.
            Output = LocalizedMsgBox("Are you sure you want to Delete the Selected Transaction ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !")
            If Output = vbYes Then

                ' Soft delete: the row stays in the table and is stamped with the time and user,
                ' and every listing and sum query then leaves it out.
                sql = "Update Daily_Transactions set delete_flag='1',delete_date =@Delete_Date, delete_user =@Delete_User where id = @ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Now)
                ' The user name is read from the login form's text box and saved in upper case.
                cmd.Parameters.Add("@Delete_User", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Details.Item(1, DG_Details.SelectedRows(0).Index).Value.ToString
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                LocalizedMsgBox("Deleted Successfully")


                ' Reloading drops the flagged row from the grid, since Load_Details filters on
                ' Delete_Flag '0'.
                Load_Details()


            End If
        End If

    End Sub

    ''' <summary>
    ''' Computes the day's totals into the DS boxes through four separate queries. Each query sits
    ''' in its own Try, so one failure leaves the other boxes filled and keeps the earlier text in
    ''' its own boxes.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Try

            ' Sales, special orders and repairs form the sold group; the Sum(Paid_Amount) column
            ' at index 3 is not shown, because collected cash is computed below with client
            ' payments included.
            sql = "Select Sum(Equivalent_18k),Sum(Equivalent_995),Sum(Price),Sum(Paid_Amount),Sum(Remaining) from Daily_Transactions  where Operation_Day=@Operation_Day and Delete_Flag='0' and Transaction_Type in ('Sales','Special Order','Repairs') "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = DTP_DS_Operation_Day.Text
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            ' SUM over no matching rows returns NULL, and DBNull.ToString gives an empty string,
            ' so a day with no sales leaves these boxes blank; the save handler then turns blanks
            ' into "0".
            T_DS_Sold_Weight.Text = dt.Rows(0).ItemArray(0).ToString()
            T_DS_Equivalent_Sold_995.Text = dt.Rows(0).ItemArray(1).ToString()

            T_DS_Total_Sales.Text = dt.Rows(0).ItemArray(2).ToString()

            ' Index 4 is Sum(Remaining), the unpaid part of the sold group, shown as credit.
            T_DS_Total_Credit.Text = dt.Rows(0).ItemArray(4).ToString()

        Catch

        End Try

        Try

            ' Expenses are totalled from the paid amount only.
            sql = "Select Sum(Paid_Amount) from Daily_Transactions  where Operation_Day=@Operation_Day and Delete_Flag='0' and Transaction_Type ='Expenses' "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = DTP_DS_Operation_Day.Text
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()


            T_DS_Total_Expenses.Text = dt.Rows(0).ItemArray(0).ToString()

        Catch

        End Try

        Try

            ' Collected cash adds client payments ('Client Cash') to the amounts paid on sales,
            ' special orders and repairs.
            sql = "Select Sum(Paid_Amount) from Daily_Transactions  where Operation_Day=@Operation_Day and Delete_Flag='0' and Transaction_Type in ('Sales','Special Order','Repairs','Client Cash') "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = DTP_DS_Operation_Day.Text
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()


            T_DS_Total_Cash.Text = dt.Rows(0).ItemArray(0).ToString()

        Catch

        End Try

        Try

            ' Gold bought is totalled by weight equivalents and money paid out, in the Price
            ' column.
            sql = "Select Sum(Equivalent_18k),Sum(Equivalent_995),Sum(Price)  from Daily_Transactions  where Operation_Day=@Operation_Day and Delete_Flag='0'  and Transaction_Type='Buy Gold' "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = DTP_DS_Operation_Day.Text
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            T_DS_Buy_Gold_18K.Text = dt.Rows(0).ItemArray(0).ToString()

            T_DS_Buy_Gold_995.Text = dt.Rows(0).ItemArray(1).ToString()

            T_DS_Buy_Gold_Money_Out.Text = dt.Rows(0).ItemArray(2).ToString()

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Saves the day's summary from the DS boxes, records a changed stock value, then prints. The
    ''' boxes are read as they stand, so Button3 must run first to fill them from the database.
    ''' </summary>
    Private Sub B_DS_Save_Click(sender As Object, e As EventArgs) Handles B_DS_Save.Click

        ' Blanks become "0" so the summary and report rows get zeros rather than empty strings.
        If T_DS_Buy_Gold_18K.Text = "" Then
            T_DS_Buy_Gold_18K.Text = "0"
        End If
        If T_DS_Buy_Gold_995.Text = "" Then
            T_DS_Buy_Gold_995.Text = "0"
        End If
        If T_DS_Buy_Gold_Money_Out.Text = "" Then
            T_DS_Buy_Gold_Money_Out.Text = "0"
        End If
        If T_DS_Sold_Weight.Text = "" Then
            T_DS_Sold_Weight.Text = "0"
        End If
        If T_DS_Total_Cash.Text = "" Then
            T_DS_Total_Cash.Text = "0"
        End If
        If T_DS_Equivalent_Sold_995.Text = "" Then
            T_DS_Equivalent_Sold_995.Text = "0"
        End If
        If T_DS_Total_Credit.Text = "" Then
            T_DS_Total_Credit.Text = "0"
        End If
        If T_DS_Total_Sales.Text = "" Then
            T_DS_Total_Sales.Text = "0"
        End If
        If T_DS_Total_Expenses.Text = "" Then
            T_DS_Total_Expenses.Text = "0"
        End If


        ' Counting rows for the day decides between insert and update, which keeps one summary row
        ' per day.
        sql = "Select count(*) from Daily_Transactions_Summary where operation_Day =@Operation_Day "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = DTP_DS_Operation_Day.Text
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt0 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt0)
        con.Close()


        ' A count of 0 means no summary for the day yet; any other count updates every row for
        ' that day.
        If dt0.Rows(0).ItemArray(0) = 0 Then
            sql = "Insert into Daily_Transactions_Summary (Operation_Day,Sold_Weight_18k,Sold_Weight_995,Total_Sales,Total_Collected,Total_Credit,   Buy_Gold_18K,Buy_Gold995,Buy_Gold_Money,Expenses) values ( @Operation_Day,@Sold_Weight_18k,@Sold_Weight_995,@Total_Sales,@Total_Collected,@Total_Credit,   @Buy_Gold_18K,@Buy_Gold995,@Buy_Gold_Money,@Expenses) "
        Else
            ' The update rewrites all total columns but never changes Operation_Day, the key it is
            ' matched on.
            sql = "Update Daily_Transactions_Summary set Sold_Weight_18k=@Sold_Weight_18k,Sold_Weight_995=@Sold_Weight_995,Total_Sales=@Total_Sales, Total_Collected=@Total_Collected,Total_Credit=@Total_Credit,Expenses=@Expenses,   Buy_Gold_18K=@Buy_Gold_18K,Buy_Gold995=@Buy_Gold995,Buy_Gold_Money=@Buy_Gold_Money where Operation_Day =@Operation_Day "
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = DTP_DS_Operation_Day.Text
        cmd.Parameters.Add("@Sold_Weight_18k", SqlDbType.NVarChar).Value = T_DS_Sold_Weight.Text
        cmd.Parameters.Add("@Sold_Weight_995", SqlDbType.NVarChar).Value = T_DS_Equivalent_Sold_995.Text
        cmd.Parameters.Add("@Total_Sales", SqlDbType.NVarChar).Value = T_DS_Total_Sales.Text
        cmd.Parameters.Add("@Total_Collected", SqlDbType.NVarChar).Value = T_DS_Total_Cash.Text
        cmd.Parameters.Add("@Total_Credit", SqlDbType.NVarChar).Value = T_DS_Total_Credit.Text
        cmd.Parameters.Add("@Buy_Gold_18K", SqlDbType.NVarChar).Value = T_DS_Buy_Gold_18K.Text
        cmd.Parameters.Add("@Buy_Gold995", SqlDbType.NVarChar).Value = T_DS_Buy_Gold_995.Text
        cmd.Parameters.Add("@Buy_Gold_Money", SqlDbType.NVarChar).Value = T_DS_Buy_Gold_Money_Out.Text
        cmd.Parameters.Add("@Expenses", SqlDbType.NVarChar).Value = T_DS_Total_Expenses.Text

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' A new stock value row is added only when the box holds a value other than "0" or blank
        ' that differs from Total_Stock_Value; VB's And evaluates all three comparisons.
        If Total_Stock_Value <> T_DS_Stock_Value.Text And T_DS_Stock_Value.Text <> "0" And T_DS_Stock_Value.Text <> "" Then
            sql = "Insert into Daily_Transactions_Stock_Value (Stock_Value,Last_Modified) values (@Stock_Value,@Last_Modidifed) "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Stock_Value", SqlDbType.NVarChar).Value = T_DS_Stock_Value.Text
            cmd.Parameters.Add("@Last_Modidifed", SqlDbType.NVarChar).Value = CStr(Now())

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If

        ' Printing reuses the DS boxes just saved, so the report matches the stored summary.
        Print_Report()


    End Sub

    ''' <summary>
    ''' Each change to the price copies it into the paid box, so by default an entry is fully paid
    ''' and its remaining amount is 0.
    ''' </summary>
    Private Sub T_DT_Price_TextChanged(sender As Object, e As EventArgs) Handles T_DT_Price.TextChanged
        T_DT_Paid_Amount.Text = T_DT_Price.Text
    End Sub

    ''' <summary>
    ''' Converts the entered weight into 18K and 995 equivalents using the per-thousand purity of
    ''' each stock type.
    ''' </summary>
    Private Sub T_DT_Weight_18K_TextChanged(sender As Object, e As EventArgs) Handles T_DT_Weight.TextChanged
        ' Empty text is skipped because CDbl cannot convert it; this happens when Clear_Fields
        ' empties the box.
        If T_DT_Weight.Text <> "" Then
            ' An empty stock type is treated as 18K and written back into the box.
            If CB_DT_Stock_Type.Text = "" Then
                CB_DT_Stock_Type.Text = "18K"
            End If
            If CB_DT_Stock_Type.Text = "18K" Then
                ' 18K is the base, so its weight is kept as typed; 10 g gives Equivalent_995 = 10
                ' × 750 / 995 ≈ 7.538.
                Equivalent_18K = T_DT_Weight.Text
                Equivalent_995 = CDbl(T_DT_Weight.Text) * 750 / 995

            ElseIf CB_DT_Stock_Type.Text = "14K" Then
                ' Lower purity shrinks the 18K equivalent: 10 g of 14K gives 10 × 585 / 750 = 7.8.
                Equivalent_18K = CDbl(T_DT_Weight.Text) * 585 / 750
                Equivalent_995 = CDbl(T_DT_Weight.Text) * 585 / 995

            ElseIf CB_DT_Stock_Type.Text = "21K" Then
                ' Higher purity enlarges it: 10 g of 21K gives 10 × 875 / 750 ≈ 11.667 at 18K.
                Equivalent_18K = CDbl(T_DT_Weight.Text) * 875 / 750
                Equivalent_995 = CDbl(T_DT_Weight.Text) * 875 / 995

            ElseIf CB_DT_Stock_Type.Text = "22K" Then
                Equivalent_18K = CDbl(T_DT_Weight.Text) * 916 / 750
                Equivalent_995 = CDbl(T_DT_Weight.Text) * 916 / 995

            ElseIf CB_DT_Stock_Type.Text = "24K" Then
                ' 10 g of 24K gives 10 × 999.99 / 750 ≈ 13.333 at 18K and 10 × 999.99 / 995 ≈
                ' 10.050 at 995.
                Equivalent_18K = CDbl(T_DT_Weight.Text) * 999.99 / 750
                Equivalent_995 = CDbl(T_DT_Weight.Text) * 999.99 / 995
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the range report boxes for the From–To pickers: number of days, sold, expenses, cash,
    ''' gold bought and the latest stock value. Print_Summary_Report reads these boxes afterwards.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' DISTINCT leaves one row per operation day, so the row count becomes the number of days
        ' in the range.
        sql = " Select distinct(Operation_Day) From Daily_Transactions
        Where Operation_Day between  @Day_From 
          and @Day_To"
        cmd = New SqlClient.SqlCommand(sql, con)
        ' The picker text is padded with times so the bounds run from the start of the first day
        ' to the end of the last.
        cmd.Parameters.Add("@Day_From", SqlDbType.NVarChar).Value = DTP_From.Text + " 00:00:00 AM"
        cmd.Parameters.Add("@Day_To", SqlDbType.NVarChar).Value = DTP_TO.Text + " 11:59:59 PM"
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dtd As New DataTable

        con.Open()

        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtd)

        con.Close()

        ' The Integer count is converted implicitly to text for the box.
        T_R_Number_Of_Days.Text = dtd.Rows.Count

        ' Same sold-group query as the day summary, but over the date range; index 4 is again the
        ' unpaid Remaining sum.
        Try

            sql = "Select Sum(Equivalent_18k),Sum(Equivalent_995),Sum(Price),Sum(Paid_Amount),Sum(Remaining) from Daily_Transactions  where Operation_Day between  @Day_From 
          and @Day_To
          And Delete_Flag ='0' 
        and Transaction_Type in ('Sales','Special Order','Repairs') "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Day_From", SqlDbType.NVarChar).Value = DTP_From.Text + " 00:00:00 AM"
            cmd.Parameters.Add("@Day_To", SqlDbType.NVarChar).Value = DTP_TO.Text + " 11:59:59 PM"
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            T_R_Sold_18k.Text = dt.Rows(0).ItemArray(0).ToString()

            T_R_Sold995.Text = dt.Rows(0).ItemArray(1).ToString()

            T_R_Total_Sales.Text = dt.Rows(0).ItemArray(2).ToString()

            T_R_Total_Sales_Credit.Text = dt.Rows(0).ItemArray(4).ToString()

        Catch

        End Try
        ' Blank results become "0"; if the query failed, the box instead keeps its earlier text.
        If T_R_Sold_18k.Text = "" Then
            T_R_Sold_18k.Text = "0"

        End If
        If T_R_Sold995.Text = "" Then
            T_R_Sold995.Text = "0"

        End If
        If T_R_Total_Sales.Text = "" Then
            T_R_Total_Sales.Text = "0"

        End If
        If T_R_Total_Sales_Credit.Text = "" Then
            T_R_Total_Sales_Credit.Text = "0"

        End If

        ' Expenses over the range, taken from paid amounts as in the day summary.
        Try

            sql = "Select Sum(Paid_Amount) from Daily_Transactions  where Operation_Day between  @Day_From 
          and @Day_To And Delete_Flag ='0' and Transaction_Type ='Expenses' "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Day_From", SqlDbType.NVarChar).Value = DTP_From.Text + " 00:00:00 AM"
            cmd.Parameters.Add("@Day_To", SqlDbType.NVarChar).Value = DTP_TO.Text + " 11:59:59 PM"
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()


            T_R_Total_Expenses.Text = dt.Rows(0).ItemArray(0).ToString()

        Catch

        End Try
        If T_R_Total_Expenses.Text = "" Then
            T_R_Total_Expenses.Text = "0"

        End If
        ' Collected cash over the range, including client payments.
        Try

            sql = "Select Sum(Paid_Amount) from Daily_Transactions  where Operation_Day between  @Day_From 
          and @Day_To  and Delete_Flag='0' and Transaction_Type in ('Sales','Special Order','Repairs','Client Cash') "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Day_From", SqlDbType.NVarChar).Value = DTP_From.Text + " 00:00:00 AM"
            cmd.Parameters.Add("@Day_To", SqlDbType.NVarChar).Value = DTP_TO.Text + " 11:59:59 PM"
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()


            T_R_Total_Cash.Text = dt.Rows(0).ItemArray(0).ToString()

        Catch

        End Try
        If T_R_Total_Cash.Text = "" Then
            T_R_Total_Cash.Text = "0"

        End If
        ' Gold bought over the range, by weight equivalents and money paid out.
        Try

            sql = "Select Sum(Equivalent_18k),Sum(Equivalent_995),Sum(Price)  from Daily_Transactions  where Operation_Day between  @Day_From 
          and @Day_To  and Delete_Flag='0'  and Transaction_Type='Buy Gold' "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Day_From", SqlDbType.NVarChar).Value = DTP_From.Text + " 00:00:00 AM"
            cmd.Parameters.Add("@Day_To", SqlDbType.NVarChar).Value = DTP_TO.Text + " 11:59:59 PM"
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            T_R_Buy18K.Text = dt.Rows(0).ItemArray(0).ToString()

            T_R_Buy995.Text = dt.Rows(0).ItemArray(1).ToString()

            T_R_Buy_Gold_Out_Money.Text = dt.Rows(0).ItemArray(2).ToString()

        Catch

        End Try
        If T_R_Buy18K.Text = "" Then
            T_R_Buy18K.Text = "0"

        End If
        If T_R_Buy995.Text = "" Then
            T_R_Buy995.Text = "0"

        End If
        If T_R_Buy_Gold_Out_Money.Text = "" Then
            T_R_Buy_Gold_Out_Money.Text = "0"

        End If

        ' Takes the latest stock value, the first row by ID descending; stock value is not split
        ' by date.
        Try

            sql = "Select Stock_Value, Last_Modified  from Daily_Transactions_Stock_Value order by ID Desc "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            T_R_Stock_Value.Text = dt.Rows(0).ItemArray(0).ToString()
            T_R_Stock_Value_Last_Modified.Text = dt.Rows(0).ItemArray(1).ToString()

        Catch

        End Try
        ' A missing stock value or date shows as "0", so both boxes always hold text for the
        ' report.
        If T_R_Stock_Value.Text = "" Then
            T_R_Stock_Value.Text = "0"
        End If
        If T_R_Stock_Value_Last_Modified.Text = "" Then
            T_R_Stock_Value_Last_Modified.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' Writes the range totals as the only row of the staging table and opens the range report.
    ''' Print_Report truncates the same table, so each print replaces what the other wrote.
    ''' </summary>
    Sub Print_Summary_Report()

        ' Truncation empties the table first, so the insert below leaves exactly one row.
        sql = "Truncate Table Z_Daily_Transactions"
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        sql = "Insert into Z_Daily_Transactions (Operation_Day_From,Operation_Day_To,Sold_Weight_18k,Sold_Weight_995,Total_Sales,Total_Collected,Total_Credit,   Buy_Gold_18K,Buy_Gold995,Buy_Gold_Money,Expenses) values ( @Operation_Day_From,@Operation_Day_To,@Sold_Weight_18k,@Sold_Weight_995,@Total_Sales,@Total_Collected,@Total_Credit,   @Buy_Gold_18K,@Buy_Gold995,@Buy_Gold_Money,@Expenses) "
        cmd = New SqlClient.SqlCommand(sql, con)
        ' The range is stored as the two picker strings, without the padded times used by the
        ' queries.
        cmd.Parameters.Add("@Operation_Day_From", SqlDbType.NVarChar).Value = DTP_From.Text
        cmd.Parameters.Add("@Operation_Day_To", SqlDbType.NVarChar).Value = DTP_TO.Text
        cmd.Parameters.Add("@Sold_Weight_18k", SqlDbType.NVarChar).Value = T_R_Sold_18k.Text
        cmd.Parameters.Add("@Sold_Weight_995", SqlDbType.NVarChar).Value = T_R_Sold995.Text
        cmd.Parameters.Add("@Total_Sales", SqlDbType.NVarChar).Value = T_R_Total_Sales.Text
        cmd.Parameters.Add("@Total_Collected", SqlDbType.NVarChar).Value = T_R_Total_Cash.Text
        cmd.Parameters.Add("@Total_Credit", SqlDbType.NVarChar).Value = T_R_Total_Sales_Credit.Text
        cmd.Parameters.Add("@Buy_Gold_18K", SqlDbType.NVarChar).Value = T_R_Buy18K.Text
        cmd.Parameters.Add("@Buy_Gold995", SqlDbType.NVarChar).Value = T_R_Buy995.Text
        cmd.Parameters.Add("@Buy_Gold_Money", SqlDbType.NVarChar).Value = T_R_Buy_Gold_Out_Money.Text
        cmd.Parameters.Add("@Expenses", SqlDbType.NVarChar).Value = T_R_Total_Expenses.Text

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        ' The report form opens only after the row is committed.
        Frm_Print_Daily_Transaction_Date_Range.Show()

    End Sub
    ''' <summary>
    ''' Reloads the grid for whatever day the transaction picker now shows.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Load_Details()

    End Sub

    ''' <summary>
    ''' Prints the range boxes as they stand, so Button1 must run first to fill them.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Print_Summary_Report()


    End Sub

    Private Sub RB_Expenses_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Expenses.CheckedChanged
        Check_RB()


    End Sub

    ''' <summary>
    ''' Writes the day summary from the DS boxes as the only row of the staging table, then opens
    ''' the daily report.
    ''' </summary>
    Sub Print_Report()
        sql = "Truncate Table Z_Daily_Transactions"
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Uses the single Operation_Day column; the range report fills From and To instead.
        sql = "Insert into Z_Daily_Transactions (Operation_Day,Sold_Weight_18k,Sold_Weight_995,Total_Sales,Total_Collected,Total_Credit,   Buy_Gold_18K,Buy_Gold995,Buy_Gold_Money,Expenses) values ( @Operation_Day,@Sold_Weight_18k,@Sold_Weight_995,@Total_Sales,@Total_Collected,@Total_Credit,   @Buy_Gold_18K,@Buy_Gold995,@Buy_Gold_Money,@Expenses) "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = DTP_DS_Operation_Day.Text
        cmd.Parameters.Add("@Sold_Weight_18k", SqlDbType.NVarChar).Value = T_DS_Sold_Weight.Text
        cmd.Parameters.Add("@Sold_Weight_995", SqlDbType.NVarChar).Value = T_DS_Equivalent_Sold_995.Text
        cmd.Parameters.Add("@Total_Sales", SqlDbType.NVarChar).Value = T_DS_Total_Sales.Text
        cmd.Parameters.Add("@Total_Collected", SqlDbType.NVarChar).Value = T_DS_Total_Cash.Text
        cmd.Parameters.Add("@Total_Credit", SqlDbType.NVarChar).Value = T_DS_Total_Credit.Text
        cmd.Parameters.Add("@Buy_Gold_18K", SqlDbType.NVarChar).Value = T_DS_Buy_Gold_18K.Text
        cmd.Parameters.Add("@Buy_Gold995", SqlDbType.NVarChar).Value = T_DS_Buy_Gold_995.Text
        cmd.Parameters.Add("@Buy_Gold_Money", SqlDbType.NVarChar).Value = T_DS_Buy_Gold_Money_Out.Text
        cmd.Parameters.Add("@Expenses", SqlDbType.NVarChar).Value = T_DS_Total_Expenses.Text

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        Frm_Print_Daily_Transaction_Report.Show()


    End Sub

    Private Sub RB_Special_Orders_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Special_Orders.CheckedChanged
        Check_RB()
    End Sub

    Private Sub RB_Buy_Gold_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Buy_Gold.CheckedChanged
        Check_RB()

    End Sub

    ''' <summary>
    ''' Clears the chosen client, so the next insert uses Default_C_ID.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        C_ID = ""
        T_Client_Name.Text = "Select Client"

    End Sub

    Private Sub RB_Payment_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Payment.CheckedChanged
        Check_RB()
    End Sub

    ''' <summary>
    ''' The first checked button in this order decides the type; with none checked, Transaction_Type
    ''' keeps its previous value.
    ''' </summary>
    Public Sub Check_RB()
        If RB_Buy_Gold.Checked = True Then
            Transaction_Type = "Buy Gold"
        ElseIf RB_Payment.Checked = True Then
            Transaction_Type = "Client Cash"

        ElseIf RB_Repairs.Checked = True Then
            Transaction_Type = "Repairs"
        ElseIf RB_Special_Orders.Checked = True Then
            Transaction_Type = "Special Order"
        ElseIf RB_Sales.Checked = True Then
            Transaction_Type = "Sales"
        ElseIf RB_Expenses.Checked = True Then
            Transaction_Type = "Expenses"
        End If

    End Sub

    ''' <summary>
    ''' Marks the lookup form with this screen's name as receiver before showing it.
    ''' </summary>
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click


        Frm_LookUp.Receiver = "Daily Transactions"

        Frm_LookUp.Show()

    End Sub

End Class
