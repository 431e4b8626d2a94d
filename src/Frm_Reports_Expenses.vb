' Windows form that filters expense records by date range, type, category, warehouse and account
' name, shows either the detail rows or per-type sums in DG, and can print them or export them to
' CSV. Each query is built into the shared sql field, its parameters are collected in sql_Values,
' and load_grid runs whatever those two hold against the single connection con. Printing copies
' the grid into the Z_Expenses table before opening a print form, so it depends on the detail
' column order in DG. When a caller sets Receiver to "Export" before the form loads, the form
' loads one operation day's expenses and prints and emails them at once.
Imports System.Data.SqlClient
Public Class Frm_Reports_Expenses
    ''' <summary>
    ''' Holds the query text that load_grid runs, so it must be set before every load_grid call.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim MyExpensesFilter As String
    Dim MyExpensesFilter2 As String
    ''' <summary>
    ''' Parameter name to value map that load_grid adds to the command; query builders clear it
    ''' first so only the current query's parameters are sent.
    ''' </summary>
    Dim sql_Values As New Dictionary(Of String, Object)
    ''' <summary>
    ''' Set by the caller before Show; "Export" switches the load into the automatic print-and-email
    ''' path.
    ''' </summary>
    Public Receiver As String
    Public Frm As String

    Private Sub Frm_Reports_Expenses_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' Takes the first appSettings entry as the connection string, so that entry's position in
        ' the config file matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)


        sql = " select expense FROM Setup_expense "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        DG_DROP.DataSource = dt1

        Try
            Dim x As Integer
            x = 0
            ' The loop stops at index Rows.Count - 1, so the last grid row is never read: with 4
            ' rows it adds indexes 0, 1 and 2. Any exception ends the loop silently through the
            ' empty Catch.
            Do
                CB_Expense_Type.Items.Add(DG_DROP(0, x).Value.ToString)
                CB_Expense_Types_Filter.Items.Add(DG_DROP(0, x).Value.ToString)
                x = x + 1
            Loop Until x = DG_DROP.Rows.Count - 1
        Catch
        End Try


        sql = " select Distinct Category FROM Setup_expense "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt3 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt3)
        con.Close()
        ' DG_DROP is reused as a staging grid, so its data source is replaced before the category
        ' loop reads it.
        DG_DROP.DataSource = dt3

        Try
            Dim z As Integer
            z = 0
            ' Same bounds as the expense loop: it reads rows 0 through Rows.Count - 2, and any
            ' error stops filling without a message.
            Do
                CB_Category.Items.Add(DG_DROP(0, z).Value.ToString)
                z = z + 1
            Loop Until z = DG_DROP.Rows.Count - 1
        Catch
        End Try

        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString()
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        If Receiver = "Export" Then
            sql_Values.Clear()
            ' These two values identify the current operation day in Frm_Main and feed the
            ' parameters of the query below.
            sql_Values("@Operation_Day") = Frm_Main.Operation_Day
            sql_Values("@Operation_Day_Order_ID") = Frm_Main.Operation_Day_Order_ID
            sql = " select E_ID as [EXPENSE#],Value_Date, Amount_USd, Amount_LBP, Rate, Total, Expense_Type, E.Remarks,S.Name
            from Expenses E,  Other_Accounts S where e.S_ID=S.ID and operation_Day=@Operation_Day" &
                    " and  operation_Day_order_ID=@Operation_Day_Order_ID and e.delete_flag ='0'"
            load_grid()
            ' Calls the print handler directly, which fills Z_Expenses from the grid just loaded
            ' and, because Receiver is "Export", opens the print form and sends the email.
            B_Print_Click_1(Nothing, Nothing)
        End If

        ' When date-range access is "OFF" the pickers keep their default values and cannot be
        ' changed by the user.
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If
    End Sub
    Private Sub DG_Sales_Category_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Expense_Type.CellContentClick
        Try
            ' Removes the first selected row, which need not be the row whose cell was clicked.
            If DG_Expense_Type.SelectedRows.Count > 0 Then
                Dim selectedRow As DataGridViewRow = DG_Expense_Type.SelectedRows(0)
                DG_Expense_Type.Rows.Remove(selectedRow)
            End If
        Catch
        End Try
    End Sub
    Private Sub CB_Expense_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Expense_Type.KeyPress
        ' Character code 39 is the apostrophe; marking it handled stops it from being typed into
        ' the combo box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False

        End If
    End Sub
    Private Sub BP_Add_Multiple_Expense_Types_Click(sender As Object, e As EventArgs) Handles BP_Add_Multiple_Expense_Types.Click

        Dim row As New DataGridViewRow()
        row.CreateCells(DG_Expense_Type)
        ' The first cell gets the text "Delete" and the "Type" column gets the chosen expense
        ' type; Filter_My_Expenses reads that column back.
        DG_Expense_Type.Rows.Add("Delete", CB_Expense_Types_Filter.Text)
        CB_Expense_Types_Filter.Text = ""
        CB_Expense_Types_Filter.Focus()

    End Sub

    Sub Filter_My_Expenses()
        Dim d As String = ","
        Dim c As String = "@Filter_Type_"
        Dim f As String = ""
        For Each r As DataGridViewRow In DG_Expense_Type.Rows
            If Not r.IsNewRow Then
                ' Writes into sql_Values, so the caller must already have cleared it and must call
                ' load_grid afterwards for the values to be sent.
                sql_Values(c & r.Index) = DG_Expense_Type.Item("Type", r.Index).Value.ToString
                f += (c & r.Index & d)
            End If
        Next
        Try
            ' Drops the trailing comma. With no rows f is empty, Substring(0, -1) throws, and the
            ' Catch puts '' in the list, so only rows with an empty type match.
            f = (f.Substring(0, f.Length - 1))
        Catch
            f = "''"
        End Try

        MyExpensesFilter = " and Expense_Type IN ( " & f & ") "
    End Sub
    Sub Filter_My_Expenses2()
        Dim d As String = ","
        Dim c As String = "@Filter_Type_"
        Dim f As String = ""
        For Each r As DataGridViewRow In DG_Expense_Type.Rows
            If Not r.IsNewRow Then
                sql_Values(c & r.Index) = DG_Expense_Type.Item("Type", r.Index).Value.ToString
                f += (c & r.Index & d)
            End If
        Next
        Try
            f = (f.Substring(0, f.Length - 1))
        Catch
            f = "''"
        End Try

        MyExpensesFilter2 = " and Expense_Type NOT IN ( " & f & ") "
    End Sub

    ''' <summary>
    ''' Runs the sql field with every entry of sql_Values as a parameter and binds the result to DG.
    ''' The Finally closes the connection even when the query fails, and the exception still reaches
    ''' the caller.
    ''' </summary>
    Sub load_grid()

        cmd = New SqlCommand(sql, con)
        For Each v As KeyValuePair(Of String, Object) In sql_Values
            cmd.Parameters.AddWithValue(v.Key, v.Value)
        Next
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub B_Print_Click_1(sender As Object, e As EventArgs) Handles B_Print_Report.Click
        Try
            ' Z_Expenses is emptied first so the print form sees only the rows of the current
            ' grid.
            sql = " delete Z_Expenses"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Int16 limits the row index to 32767; past that an overflow exception ends the loop
            ' and is shown by the outer Catch.
            Dim x As Int16
            x = 0
            Do
                sql = "insert into Z_Expenses (E_ID, Date,Amount,Expense_Type,Remarks,Date_From,Date_To,Total) values (@E_ID,@Date,@Amount,@Expense_Type,@Remarks ,@Date_From,@Date_To,@Total)"
                cmd = New SqlCommand(sql, con)
                ' Column positions 0, 1, 5, 6 and 7 match the order E_ID, Value_Date, Total,
                ' Expense_Type and Remarks in the detail and export queries, so "Amount" receives
                ' Total. The grid needs at least eight columns for this loop to work.
                cmd.Parameters.AddWithValue("@E_ID", DG(0, x).Value.ToString)
                cmd.Parameters.AddWithValue("@Date", DG(1, x).Value.ToString)
                cmd.Parameters.AddWithValue("@Amount", DG(5, x).Value.ToString)
                cmd.Parameters.AddWithValue("@Expense_Type", DG(6, x).Value.ToString)
                cmd.Parameters.AddWithValue("@Remarks", DG(7, x).Value.ToString)
                ' The date range and grand total are repeated on every inserted row so the report
                ' can print them from any row.
                cmd.Parameters.AddWithValue("@Date_From", DTP_From.Text)
                cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Text)
                cmd.Parameters.AddWithValue("@Total", T_Total_USD.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                x = x + 1
            Loop Until x = DG.Rows.Count - 1
            '==========================================================
            If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
                If Receiver = "Export" Then
                    ' The caller's Frm value and receiver "Email" are set before Show so the print
                    ' form already has them when Send_Email runs.
                    Frm_Print_Expenses_Dynamic.frm = Frm
                    Frm_Print_Expenses_Dynamic.receiver = "Email"
                    Frm_Print_Expenses_Dynamic.Show()
                    Frm_Print_Expenses_Dynamic.Send_Email()
                Else
                    Frm_Print_Expenses_Dynamic.Show()
                End If

            Else
                If Receiver = "Export" Then
                    Frm_Print_Expenses.frm = Frm
                    Frm_Print_Expenses.receiver = "Email"
                    Frm_Print_Expenses.Show()
                    Frm_Print_Expenses.Send_Email()

                Else
                    Frm_Print_Expenses.Show()
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub B_Export2_Click(sender As Object, e As EventArgs) Handles B_Export2.Click
        Dim csv_Main_Dir As String = Frm_Main.Export_CSV_Directory
        If Not System.IO.Directory.Exists(csv_Main_Dir) Then
            System.IO.Directory.CreateDirectory(csv_Main_Dir)
        End If

        Dim Bill_Date As String = Now
        Dim CurrentTime As String
        Dim feedback As String = Now.ToString("ddMMyyyyHHmmssfff")
        CurrentTime = feedback

        ' The path is joined by plain concatenation, so Export_CSV_Directory must end with a path
        ' separator. The ddMMyyyyHHmmssfff stamp gives each export its own file name.
        Dim fileName2 As String = (csv_Main_Dir & "Purchase_" & CurrentTime & ".csv")
        Try
            ' The time stamp makes the name new, so there is normally nothing to delete; any error
            ' here is ignored.
            System.IO.File.Delete(fileName2)
        Catch
        End Try
        Dim Supplier_name As String = ""
        ' AppendText creates the file, so the Exists check below passes once this line succeeds.
        Dim W As IO.StreamWriter = IO.File.AppendText(fileName2)
        Try
        If System.IO.File.Exists(fileName2) Then
            W.Write("BillNo,Supplier,BillDate,DueDate,Terms,Location,Memo,Account,LineDescription,LineAmount")
            W.Write(Environment.NewLine)
            Dim String_Rows_Count As String = DG.RowCount - 1
            Dim i As Integer
            i = 0
            Do
                ' Reads columns by name, including Warehouse and Name, which the detail query from
                ' B_Load provides; the free-text fields go through Csv_Field. The loop ends at
                ' RowCount - 1, so the last grid row is not written.
                W.Write(DG.Item("EXPENSE#", i).Value.ToString & ",")
                W.Write(Csv_Field(DG.Item("Name", i).Value.ToString) & ",")
                W.Write(DG.Item("Value_Date", i).Value.ToString & ",")
                ' BillDate and DueDate both come from Value_Date, and Terms and Account are
                ' written as empty fields.
                W.Write(DG.Item("Value_Date", i).Value.ToString & ",")
                W.Write("" & ",")
                W.Write(Csv_Field(DG.Item("Warehouse", i).Value.ToString) & ",")
                W.Write(Csv_Field(DG.Item("Remarks", i).Value.ToString) & ",")
                W.Write("" & ",")
                W.Write(Csv_Field(DG.Item("Expense_Type", i).Value.ToString) & ",")
                W.Write(DG.Item("Total", i).Value.ToString)
                W.Write(Environment.NewLine)
                i = i + 1
            Loop Until i = DG.RowCount - 1
        End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ' Exit Sub skips the success message and the folder launch; the Finally still closes
            ' the writer.
            Exit Sub
        Finally
        W.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Export Successfully Done.")
        ' Opens the export folder with the shell's default handler for directories.
        System.Diagnostics.Process.Start(Frm_Main.Export_CSV_Directory)
    End Sub

    ''' <summary>
    ''' Summary query: one row per expense type with Sum(Total), using the same filters as B_Load.
    ''' The result has no E_ID or Remarks columns.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        '=========================================================
        sql_Values.Clear()
        ' The time suffixes make BETWEEN cover the whole end day, so a range from one day to the
        ' same day still returns that day's records.
        sql_Values("@Date_From") = DTP_From.Text & " 00:00:00 AM"
        sql_Values("@Date_To") = DTP_TO.Text & " 11:59:59 PM"
        sql = " select Expense_Type, Sum(Total) as Total from    Expenses E
    INNER JOIN Other_Accounts S ON E.S_ID = S.ID
    LEFT JOIN setup_Expense ST ON ST.Expense = E.Expense_Type

where  
    e.S_ID=S.ID   
and value_date between @Date_From and @Date_To  
and e.delete_flag='0'"
        If CB_Expense_Type.Text <> "" Then
            sql += " and expense_type=@Expense_Type "
            sql_Values("@Expense_Type") = CB_Expense_Type.Text
        End If
        If CB_Category.Text <> "" Then
            ' Although setup_Expense is left-joined, filtering on its category drops every expense
            ' whose type has no setup row.
            sql += "   and St.category =@Category "
            sql_Values("@Category") = CB_Category.Text
        End If
        If CB_Warehouse.Text <> "" Then
            sql += "   and E.Warehouse =@Warehouse "
            sql_Values("@Warehouse") = CB_Warehouse.Text
        End If

        If T_Account_Filter.Text <> "" Then
            sql += "   and S.Name  like @Account_Filter "
            ' Wrapping the text in % makes LIKE match the name anywhere, so "ab" matches "Cabin".
            sql_Values("@Account_Filter") = "%" & T_Account_Filter.Text & "%"
        End If
        If CB_Include_Filetered_Expense_Types.Checked = True Then
            Filter_My_Expenses()
            sql += MyExpensesFilter
        End If
        If CB_Exclude_Filetered_Expense_Types.Checked = True Then
            Filter_My_Expenses2()
            sql += MyExpensesFilter2
        End If
        sql += " Group by Expense_Type "

        load_grid()

        Try
            Dim x As Integer
            x = 0
            T_Total_USD.Text = "0"
            Do
                ' Adding a Double to the cell's string makes VB convert the string to a number, so
                ' 0 + "12.5" gives 12.5. A cell that is not numeric throws, and the Catch leaves
                ' the running total where it stopped.
                T_Total_USD.Text = CDbl(T_Total_USD.Text) + DG("Total", x).Value.ToString()
                x = x + 1
            Loop Until x = DG.Rows.Count - 1
            ' The sum is rounded to two decimals only after all rows are added, so rounding errors
            ' do not pile up per row.
            T_Total_USD.Text = Math.Round(CDbl(T_Total_USD.Text), 2)
        Catch
        End Try
    End Sub

    Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click
        '=========================================================
        sql_Values.Clear()
        sql_Values("@Date_From") = DTP_From.Text & " 00:00:00 AM"
        sql_Values("@Date_To") = DTP_TO.Text & " 11:59:59 PM"
        ' Main_Currency_Label becomes part of a bracketed column name, and doubling "]" keeps a
        ' label that contains "]" from closing the brackets early. The label "US$" gives the
        ' column [Amount US$].
        sql = " select E_ID as [EXPENSE#],Value_Date, Amount_USD as [Amount " & Frm_Main.Main_Currency_Label.Replace("]", "]]") & "],
Amount_LBP as [Amount Secondary], Rate, Total, Expense_Type, E.Remarks ,
S.Name,E.Modified_By,E.Warehouse from    Expenses E
    INNER JOIN Other_Accounts S ON E.S_ID = S.ID
    LEFT JOIN setup_Expense ST ON ST.Expense = E.Expense_Type

where  
    e.S_ID=S.ID   
and value_date between @Date_From and @Date_To  
and e.delete_flag='0'"
        If CB_Expense_Type.Text <> "" Then
            sql += " and expense_type=@Expense_Type "
            sql_Values("@Expense_Type") = CB_Expense_Type.Text
        End If
        If CB_Category.Text <> "" Then
            sql += "   and St.category =@Category "
            sql_Values("@Category") = CB_Category.Text
        End If
        If CB_Warehouse.Text <> "" Then
            sql += "   and E.Warehouse =@Warehouse "
            sql_Values("@Warehouse") = CB_Warehouse.Text
        End If

        If T_Account_Filter.Text <> "" Then
            sql += "   and S.Name  like @Account_Filter "
            sql_Values("@Account_Filter") = "%" & T_Account_Filter.Text & "%"
        End If
        If CB_Include_Filetered_Expense_Types.Checked = True Then
            Filter_My_Expenses()
            sql += MyExpensesFilter
        End If
        If CB_Exclude_Filetered_Expense_Types.Checked = True Then
            Filter_My_Expenses2()
            sql += MyExpensesFilter2
        End If

        ' This detail grid is the one B_Print_Click_1 and B_Export2_Click expect, since it has the
        ' positional and named columns they read.
        load_grid()

        Try
            Dim x As Integer
            x = 0
            T_Total_USD.Text = "0"



            Do
                ' Sums the Total column the same way as the summary handler, so T_Total_USD shows
                ' the grand total whichever button filled the grid.
                T_Total_USD.Text = CDbl(T_Total_USD.Text) + DG("Total", x).Value.ToString()
                x = x + 1
            Loop Until x = DG.Rows.Count - 1
            T_Total_USD.Text = Math.Round(CDbl(T_Total_USD.Text), 2)
        Catch
        End Try

    End Sub
End Class
