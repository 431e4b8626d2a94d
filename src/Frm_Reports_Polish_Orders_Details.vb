' Builds sales reports on polish orders from a SQL Server database. Each load button assembles a
' query from the date pickers and filter boxes, fills DG1 with the result, and sums DG1's columns
' into the total boxes. The five loads share one pattern and differ in two ways: how they group
' (by description, by employee or by client), and whether returns are merged in as negated rows
' through UNION ALL. The employee combo box resolves E_ID, which the loads read, and
' Add_Filter_Parameters binds the filter values for every load. Each load records its layout in
' Print and may set Email and Client_Name. The print button relies on a load having run first: it
' copies DG1 into Z_Sales_Report and then opens a report form.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Configuration
Public Class Frm_Reports_Polish_Orders_Details
    ''' <summary>
    ''' Query text shared by every handler; each one rebuilds it from scratch before use.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' One connection shared by all handlers; every query opens it just before running and closes
    ''' it right after, so it is closed between events.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim PRINT_FLAG As Short
    ''' <summary>
    ''' Layout of the last load, read by the print handler: 1 for the detail loads, 2 for the
    ''' grouped ones, 0 before any load.
    ''' </summary>
    Dim Print As Short
    Dim lock As Integer
    Dim PF As Integer
    Dim Column As String
    ''' <summary>
    ''' Taken from the Email column of the first result row; grouped results have no such column, so
    ''' the read fails silently and the earlier value stays.
    ''' </summary>
    Dim Email As String
    Dim Client_Name As String
    ''' <summary>
    ''' ID of the chosen employee, as text. It is Nothing until the combo handlers run, and VB
    ''' compares Nothing as equal to "", so the employee condition is skipped until a real name
    ''' resolves.
    ''' </summary>
    Dim E_ID As String

    ''' <summary>
    ''' Binds all four filter parameters whether or not the query text uses them; SQL Server ignores
    ''' declared parameters a statement never references, so callers can append conditions freely.
    ''' Client and item get % on both sides for substring matching, so "ros" becomes "%ros%".
    ''' </summary>
    Private Sub Add_Filter_Parameters(ByVal command As SqlCommand)
        command.Parameters.AddWithValue("@E_ID", If(E_ID, ""))
        command.Parameters.AddWithValue("@Client", "%" & T_Client_Filter.Text & "%")
        command.Parameters.AddWithValue("@Item", "%" & T_Filter.Text & "%")
        Dim invoiceNumber As Long
        ' The invoice text is bound only when it parses as a Long; otherwise DBNull is bound, and
        ' O_ID = NULL is never true. Input such as "12a" therefore returns no rows rather than
        ' raising a conversion error.
        command.Parameters.AddWithValue("@Invoice", If(Long.TryParse(T_Invoice_ID.Text, invoiceNumber), CObj(T_Invoice_ID.Text), DBNull.Value))
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Applies language and layout, builds the connection from the first appSettings entry, then
    ''' fills the employee combo with non-deleted employees in name order through the hidden grid
    ''' DG_TEMP.
    ''' </summary>
    Private Sub Frm_Reports_Polish_Orders_Details_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        sql = " select Employee FROM Setup_Employee where delete_Flag='0' order by employee asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        Me.DG_TEMP.DataSource = dt
        ' Copies column 0 of DG_TEMP into the combo and stops when the index reaches Rows.Count -
        ' 1, so the last grid row is never added. Any exception ends the filling and is swallowed.
        Try
            Dim x As Integer
            x = 0
            Do
                CB_D_Employee.Items.Add(DG_TEMP.Item(0, x).Value.ToString)
                x = x + 1
            Loop Until x = DG_TEMP.Rows.Count - 1
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Sums order lines per description, then appends the returns per description with negated sums
    ''' through UNION ALL. A description that was both sold and returned therefore shows as two
    ''' rows, one positive and one negative.
    ''' </summary>
    Public Sub Load_Operations_Grouped()


        ' Discount is a percentage on the order header: a line total of 200 with discount 10 gives
        ' 200 - 200 * 0.01 * 10 = 180, rounded to two decimals. The picker texts are embedded with
        ' start-of-day and end-of-day times to cover whole days.
        sql = " select OD.DESCRIPTION,sum(od.qty) as [QTY],
            sum(Od.TOTAL_PRICE) AS [TOTAL PRICE], 
round(SUM((od.total_price - (od.total_price * 0.01* o.discount))),2) as [TOTAL AFTER DISCOUNT]
    from Polish_Order_Details OD , Clients C ,Polish_Orders O  Left Join Setup_Employee  ON O.E_ID = Setup_Employee.ID 
where OD.O_ID=o.O_ID  and C.ID=o.C_ID 
and o.entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'  
and od.delete_flag='0'  "


        ' Filters by employee only when the combo has text and that text resolved to an ID. The
        ' condition goes on the order half only, so returns from every employee stay in.
        If CB_D_Employee.Text <> "" And E_ID <> "" Then
            sql = sql + " and O.E_ID = @E_ID "

        End If


        If T_Client_Filter.Text <> "" Then
            sql = sql + " and ( C.Name like @Client or mobile like @Client) "
        End If
        If T_Filter.Text <> "" Then
            sql = sql + " And OD.DESCRIPTION Like @Item "
        End If

        If T_Invoice_ID.Text <> "" Then
            sql = sql + " and Od.O_ID = @Invoice "
        End If

        sql = sql + " GROUP BY OD.DESCRIPTION"

        ' Return half: quantity, price and after-discount are multiplied by -1, and the discount
        ' comes from the return header. Only detail rows flagged '1' are dropped; rows with a null
        ' flag are kept.
        sql = sql + " Union All select OD.DESCRIPTION,sum(od.qty)*(-1),
            sum(Od.TOTAL_PRICE)* (-1), 
round(SUM((od.total_price - (od.total_price * 0.01* o.discount))),2) *(-1)
    from Polish_Order_Return O , Polish_Order_Return_Details OD , Clients C where  C.ID=o.C_ID 
and o.entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'  
and (od.delete_flag<>'1' or od.delete_Flag is null) and od.R_ID=O.R_ID  "


        If T_Client_Filter.Text <> "" Then
            sql = sql + " and ( C.Name like @Client or mobile like @Client) "
        End If
        If T_Filter.Text <> "" Then
            sql = sql + " And OD.DESCRIPTION Like @Item "
        End If

        ' Matches return detail rows by the order number they carry, so the returns of the chosen
        ' invoice are included.
        If T_Invoice_ID.Text <> "" Then
            sql = sql + " and Od.O_ID = @Invoice "

        End If

        sql = sql + " GROUP BY OD.DESCRIPTION"

        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters(cmd)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        Me.DG1.DataSource = dt
        ' Shows column 0 again, because B_Load_Sales hides it.
        Me.DG1.Columns(0).Visible = True


        ' This result has no Email column, so the read throws, the empty Catch absorbs it, and
        ' Email keeps its old value.
        Try
            Email = dt.Rows(0).Item("Email").ToString
        Catch

        End Try


        With DG1
        End With

        T_Total.Text = "0"

        ' Sums column 3, TOTAL AFTER DISCOUNT, so negative return rows reduce the total: rows of
        ' 500 and -80 give 420. A cell that fails to convert ends the loop and keeps the sum so
        ' far; an empty grid leaves "0".
        Try
            Dim x As Integer = 0
            Do
                T_Total.Text = CDbl(T_Total.Text) + CDbl(DG1.Item(3, x).Value.ToString)
                x = x + 1
            Loop Until x = DG1.Rows.Count
        Catch

        End Try
        T_Total.Text = Format(T_Total.Text, "STANDARD")


    End Sub

    ''' <summary>
    ''' Runs the per-description load and marks the short layout for printing.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Print = 2
        Load_Operations_Grouped()
    End Sub




    ''' <summary>
    ''' Orders only, grouped by employee name. Orders whose E_ID matches no employee get a null name
    ''' from the left join and group together into one row.
    ''' </summary>
    Private Sub B_Sales_Per_Employee_Click(sender As Object, e As EventArgs) Handles B_Sales_Per_Employee.Click
        Print = 2

        sql = " select Setup_Employee.Employee as [Employee],sum(od.qty) as [QTY],
            sum(Od.TOTAL_PRICE) AS [TOTAL PRICE], 
round(SUM((od.total_price - (od.total_price * 0.01* o.discount))),2) as [TOTAL AFTER DISCOUNT]
    from  Polish_Order_Details OD , Clients C,Polish_Orders O  Left Join Setup_Employee  ON O.E_ID = Setup_Employee.ID 
where OD.O_ID=o.O_ID  and C.ID=o.C_ID 
and o.entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'  
and od.delete_flag='0' "

        If T_Client_Filter.Text <> "" Then
            sql = sql + " and ( C.Name like @Client or mobile like @Client) "
        End If
        If T_Filter.Text <> "" Then
            sql = sql + " And OD.DESCRIPTION Like @Item "
        End If
        ' Employee condition, same rule as in the grouped load.
        If CB_D_Employee.Text <> "" And E_ID <> "" Then
            sql = sql + " and O.E_ID = @E_ID "

        End If

        If T_Invoice_ID.Text <> "" Then
            sql = sql + " and Od.O_ID = @Invoice "
        End If

        sql = sql + " GROUP BY Setup_Employee.Employee "

        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters(cmd)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        Me.DG1.DataSource = dt
        Me.DG1.Columns(0).Visible = True


        Try
            Email = dt.Rows(0).Item("Email").ToString
        Catch

        End Try


        With DG1
        End With

        T_Total.Text = "0"
        T_Total_Qty.Text = "0"

        Try
            Dim x As Integer = 0
            Do
                ' Also sums QTY, looked up by column name, in the same pass as the money total.
                T_Total.Text = CDbl(T_Total.Text) + CDbl(DG1.Item(3, x).Value.ToString)
                T_Total_Qty.Text = CDbl(T_Total_Qty.Text) + CDbl(DG1.Item("QTY", x).Value.ToString)
                x = x + 1
            Loop Until x = DG1.Rows.Count
        Catch

        End Try
        T_Total.Text = Format(T_Total.Text, "STANDARD")
        T_Total_Qty.Text = Format(T_Total_Qty.Text, "STANDARD")
    End Sub

    ''' <summary>
    ''' Resolves the combo text to an employee ID, taking the first row when names repeat; no match
    ''' or any error leaves E_ID as "". TextChanged runs the same lookup, so both handlers derive
    ''' E_ID from the same text.
    ''' </summary>
    Private Sub CB_D_Employee_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_D_Employee.SelectedIndexChanged
        Try

            sql = "Select ID from Setup_Employee where Employee = @Employee and Delete_Flag='0'"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", CB_D_Employee.Text)
            adp = New SqlDataAdapter(cmd)

            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            If dt.Rows.Count > 0 Then
                ' The ID value is converted implicitly to the String field.
                E_ID = dt.Rows(0).Item("ID")
            Else
                E_ID = ""
            End If
        Catch
            E_ID = ""
        End Try
    End Sub

    ''' <summary>
    ''' Per-client totals: orders grouped by client name, then that client's returns negated, so a
    ''' client with returns gets two rows. This load applies no employee condition to either half.
    ''' </summary>
    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        Print = 2

        sql = " select C.Name,sum(od.qty) as [QTY],
            sum(Od.TOTAL_PRICE) AS [TOTAL PRICE], 
round(SUM((od.total_price - (od.total_price * 0.01* o.discount))),2) as [TOTAL AFTER DISCOUNT]
    from Polish_Orders O , Polish_Order_Details OD , Clients C where OD.O_ID=o.O_ID  and C.ID=o.C_ID 
and o.entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'  
and od.delete_flag='0'  "


        If T_Client_Filter.Text <> "" Then
            sql = sql + " and ( C.Name like @Client or mobile like @Client) "
        End If
        If T_Filter.Text <> "" Then
            sql = sql + " And OD.DESCRIPTION Like @Item "
        End If

        If T_Invoice_ID.Text <> "" Then
            sql = sql + " and Od.O_ID = @Invoice "
        End If

        sql = sql + " GROUP BY C.Name"

        ' Return half grouped by client, with the same negation and delete-flag rule as in the
        ' grouped load.
        sql = sql + " Union All select C.Name,sum(od.qty)*(-1),
            sum(Od.TOTAL_PRICE)* (-1), 
round(SUM((od.total_price - (od.total_price * 0.01* o.discount))),2) *(-1)
    from Polish_Order_Return O , Polish_Order_Return_Details OD , Clients C where  C.ID=o.C_ID 
and o.entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'  
and (od.delete_flag<>'1' or od.delete_Flag is null) and od.R_ID=O.R_ID  "


        If T_Client_Filter.Text <> "" Then
            sql = sql + " and ( C.Name like @Client or mobile like @Client) "
        End If
        If T_Filter.Text <> "" Then
            sql = sql + " And OD.DESCRIPTION Like @Item "
        End If

        If T_Invoice_ID.Text <> "" Then
            sql = sql + " and Od.O_ID = @Invoice "

        End If

        sql = sql + " GROUP BY C.Name"

        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters(cmd)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        Me.DG1.DataSource = dt
        Me.DG1.Columns(0).Visible = True

        Try
            Email = dt.Rows(0).Item("Email").ToString
        Catch

        End Try

        With DG1
        End With

        T_Total.Text = "0"
        T_Total_Qty.Text = "0"

        Try
            Dim x As Integer = 0
            Do
                T_Total.Text = CDbl(T_Total.Text) + CDbl(DG1.Item(3, x).Value.ToString)
                T_Total_Qty.Text = CDbl(T_Total_Qty.Text) + CDbl(DG1.Item("QTY", x).Value.ToString)

                x = x + 1
            Loop Until x = DG1.Rows.Count
        Catch

        End Try
        T_Total.Text = Format(T_Total.Text, "STANDARD")
        T_Total_Qty.Text = Format(T_Total_Qty.Text, "STANDARD")

    End Sub

    Private Sub B_Load_Bills_Click(sender As Object, e As EventArgs) Handles B_Load_Bills.Click
    End Sub
    ''' <summary>
    ''' Lists every order line and every return line within the date range and ignores the employee
    ''' selection. Column 0 holds the order number for sales and the return number for returns;
    ''' column 1 holds the order number in both.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Print = 1
        sql = " Select Od.O_ID As [INV/RETURN #],Od.O_ID As [INV #],O.Entry_Date As [DATE],OD.DESCRIPTION,
            OD.PRICE as [PRICE],OD.QTY ,O.DISCOUNT, round((od.total_price - (od.total_price * 0.01* o.discount)),2) as [AFTER DISCOUNT],
            od.VAT_Percentage,od.VAT_AMOUNT,od.TOTAL_TTC,
            C.name [Client_Name],C.Email,Setup_Employee.Employee as [Employee]
        from  Polish_Order_Details OD, Clients C,Polish_Orders O  Left Join Setup_Employee  ON O.E_ID = Setup_Employee.ID 
        where OD.O_ID=o.O_ID   
        and O.entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' 
        and od.delete_flag='0'  and C.ID=o.C_ID  "

        If T_Client_Filter.Text <> "" Then
            sql = sql & " and ( C.Name like @Client or mobile like @Client) "
        End If

        If T_Filter.Text <> "" Then
            sql = sql & " and od.Description like @Item "
        End If

        If T_Invoice_ID.Text <> "" Then
            sql = sql + " and Od.O_ID = @Invoice "
        End If
        ' Returns negate quantity, after-discount, VAT amount and TTC but keep price and VAT
        ' percentage positive. The employee column is an empty string so the column count and
        ' order match the first half.
        sql = sql + " Union ALL " &
            " Select o.R_ID As [Return#],Od.O_ID As [OPERATION #],O.Entry_Date As [DATE],OD.DESCRIPTION,OD.PRICE As [PRICE],
            OD.QTY *(-1) , O.DISCOUNT, round((od.total_price - (od.total_price * 0.01 * o.discount)), 2) *(-1) As [AFTER DISCOUNT],
            od.VAT_Percentage,od.VAT_AMOUNT*(-1),od.TOTAL_TTC*(-1), C.Name,c.email,''
            From Polish_Order_Return O , Polish_Order_Return_Details OD, Clients C Where OD.R_ID = o.R_ID  
            and (od.Delete_flag <>1 or od.Delete_Flag is null) and C.ID=o.C_ID
 and O.entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' 
"
        If T_Client_Filter.Text <> "" Then
            sql = sql & " and ( C.Name like @Client or mobile like @Client) "
        End If

        If T_Filter.Text <> "" Then
            sql = sql & " and od.Description like @Item "
        End If
        If T_Invoice_ID.Text <> "" Then
            sql = sql + " and Od.O_ID = @Invoice "
        End If
        ' A single ORDER BY placed after both halves sorts the combined rows.
        sql = sql & " order by OD.O_ID desc "

        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters(cmd)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        Me.DG1.DataSource = dt
        Me.DG1.Columns(0).Visible = True

        Try
            ' Only the first row's client is kept; the print handler writes that name on every
            ' report row.
            Email = dt.Rows(0).Item("Email").ToString
            Client_Name = dt.Rows(0).Item("Client_Name").ToString
        Catch

        End Try
        T_Total_Qty.Text = "0"
        T_Total.Text = "0"
        T_Total_VAT.Text = "0"

        Try
            Dim x As Integer = 0
            Do
                ' Columns 7 and 9 are AFTER DISCOUNT and VAT_AMOUNT. An empty AFTER DISCOUNT (a
                ' return with no discount) is skipped and summing goes on.
                If IsNumeric(DG1.Item(7, x).Value) Then
                    T_Total.Text = CDbl(T_Total.Text) + CDbl(DG1.Item(7, x).Value.ToString)
                End If
                T_Total_Qty.Text = CDbl(T_Total_Qty.Text) + CDbl(DG1.Item("QTY", x).Value.ToString)
                T_Total_VAT.Text = CDbl(T_Total_VAT.Text) + CDbl(DG1.Item(9, x).Value.ToString)


                x = x + 1
            Loop Until x = DG1.Rows.Count
        Catch

        End Try
        ' TTC is the after-discount total plus the VAT total, not a sum of the TOTAL_TTC column:
        ' 180 + 36 gives 216.
        T_Total_TTC.Text = CDbl(T_Total.Text) + CDbl(T_Total_VAT.Text)

        T_Total.Text = Format(T_Total.Text, "STANDARD")
        T_Total_Qty.Text = Format(T_Total_Qty.Text, "STANDARD")
        T_Total_VAT.Text = Format(T_Total_VAT.Text, "STANDARD")
        T_Total_TTC.Text = Format(T_Total_TTC.Text, "STANDARD")
    End Sub
    ''' <summary>
    ''' Order lines only, with the employee condition; the last column is labelled FINISHED BY.
    ''' </summary>
    Public Sub B_Load_Sales_Click(sender As Object, e As EventArgs) Handles B_Load_Sales.Click
        Print = 1
        sql = " Select Od.O_ID As [INV/RETURN #],Od.O_ID As [INV #],O.Entry_Date As [DATE],OD.DESCRIPTION,
            OD.PRICE as [PRICE],OD.QTY ,O.DISCOUNT, round((od.total_price - (od.total_price * 0.01* o.discount)),2) as [AFTER DISCOUNT],
            od.VAT_Percentage,od.VAT_AMOUNT,OD.TOTAL_TTC,
            C.name [Client_Name],C.Email,Setup_Employee.Employee as [FINISHED BY]
        from   Polish_Order_Details OD, Clients C ,Polish_Orders O  Left Join Setup_Employee  ON O.E_ID = Setup_Employee.ID 
        where OD.O_ID=o.O_ID   
        and O.entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' 
        and od.delete_flag='0'  and C.ID=o.C_ID  "

        If T_Client_Filter.Text <> "" Then
            sql = sql & " and ( C.Name like @Client or mobile like @Client) "
        End If

        If T_Filter.Text <> "" Then
            sql = sql & " and od.Description like @Item "
        End If
        If CB_D_Employee.Text <> "" And E_ID <> "" Then
            sql = sql + " and O.E_ID = @E_ID "

        End If

        If T_Invoice_ID.Text <> "" Then
            sql = sql + " and Od.O_ID = @Invoice "
        End If

        sql = sql & " order by OD.O_ID desc "

        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters(cmd)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        Me.DG1.DataSource = dt
        ' Column 0 repeats column 1 when there are no returns, so it is hidden here.
        Me.DG1.Columns(0).Visible = False

        Try
            Email = dt.Rows(0).Item("Email").ToString
            Client_Name = dt.Rows(0).Item("Client_Name").ToString
        Catch

        End Try

        T_Total.Text = "0"
        T_Total_VAT.Text = "0"
        T_Total_Qty.Text = "0"

        Try
            Dim x As Integer = 0
            Do
                T_Total_Qty.Text = CDbl(T_Total_Qty.Text) + CDbl(DG1.Item("QTY", x).Value.ToString)
                ' There is no numeric check here, unlike the load with returns, so the first
                ' non-numeric AFTER DISCOUNT ends summing for all three totals.
                T_Total.Text = CDbl(T_Total.Text) + CDbl(DG1.Item(7, x).Value.ToString)
                T_Total_VAT.Text = CDbl(T_Total_VAT.Text) + CDbl(DG1.Item(9, x).Value.ToString)
                x = x + 1
            Loop Until x = DG1.Rows.Count
        Catch

        End Try

        T_Total_TTC.Text = CDbl(T_Total.Text) + CDbl(T_Total_VAT.Text)

        T_Total.Text = Format(T_Total.Text, "STANDARD")
        T_Total_Qty.Text = Format(T_Total_Qty.Text, "STANDARD")
        T_Total_VAT.Text = Format(T_Total_VAT.Text, "STANDARD")
        T_Total_TTC.Text = Format(T_Total_TTC.Text, "STANDARD")
    End Sub
    ''' <summary>
    ''' Empties Z_Sales_Report completely, refills it from DG1 using the column positions of the
    ''' layout in Print, then opens a report. It must follow a load whose layout matches Print, or
    ''' the rows are read from the wrong columns.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles B_Print.Click

        sql = " delete Z_Sales_Report"

        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Print holds the layout of the last load that set it: 1 for the detail loads, 2 for the
        ' grouped, per-client and per-employee loads. With 0, nothing
        ' is inserted but the report still opens.
        If Print = 1 Then
            Dim x As Short
            x = 0
            ' Stops at Rows.Count - 1, so a grid of 5 rows inserts indices 0 to 3. Each row opens
            ' and closes the connection around its own insert.
            Do Until x = DG1.Rows.Count - 1
                sql = "insert into Z_Sales_Report (I_ID,Date,Name,Description,qty,
                    Final_Price,Date_From,Date_to,Total_Sales) values (@I_ID,
                    @Date,
                    @Name,
                    @Description,@Qty,
                    @Final_Price,@Date_From,@Date_To,@Total_Sales  )"

                cmd = New SqlCommand(sql, con)
                ' Detail layout: column 0 is the number, 2 the date, 3 the description
                ' (uppercased), 5 the quantity and 7 the after-discount amount. Total_Sales
                ' repeats the displayed total on every row.
                cmd.Parameters.AddWithValue("@I_ID", DG1.Item(0, x).Value.ToString)
                cmd.Parameters.AddWithValue("@Date", DG1.Item(2, x).Value.ToString)
                ' The same client name goes on every row, taken from the first row of the last
                ' detail load.
                cmd.Parameters.AddWithValue("@Name", If(Client_Name, ""))
                cmd.Parameters.AddWithValue("@Description", DG1.Item(3, x).Value.ToString.ToUpper)
                cmd.Parameters.AddWithValue("@Qty", DG1.Item(5, x).Value.ToString.ToUpper)
                cmd.Parameters.AddWithValue("@Final_Price", DG1.Item(7, x).Value.ToString)
                cmd.Parameters.AddWithValue("@Date_From", DTP_From.Text)
                cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Text)
                cmd.Parameters.AddWithValue("@Total_Sales", T_Total.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                x = x + 1
            Loop
        ElseIf Print = 2 Then
            Dim x As Short
            x = 0
            ' Grouped layout: column 0 is the description, employee or client name, depending on
            ' which load ran; column 1 is the quantity and column 3 the after-discount total.
            Do Until x = DG1.Rows.Count - 1

                sql = "insert into Z_Sales_Report (Description,qty,Final_Price,Date_From,Date_to,Total_Sales) values (@Description,@Qty,@Final_Price,@Date_From,@Date_To,@Total_Sales )"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Description", DG1.Item(0, x).Value.ToString)
                cmd.Parameters.AddWithValue("@Qty", DG1.Item(1, x).Value.ToString)
                cmd.Parameters.AddWithValue("@Final_Price", DG1.Item(3, x).Value.ToString.ToUpper)
                cmd.Parameters.AddWithValue("@Date_From", DTP_From.Text)
                cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Text)
                cmd.Parameters.AddWithValue("@Total_Sales", T_Total.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                x = x + 1
            Loop
        End If

        ' When a report file exists at this fixed path, the dynamic form opens; otherwise the
        ' fixed form opens after receiving Email.
        If System.IO.File.Exists("C:\Backoffice\Crystal_Reports\Dynamic_Reports\CR_Polish_Report.rpt") Then
            Frm_Print_Polish_Report_Dynamic.Show()
        Else
            Frm_Print_Polish_Report.Email = Email
            Frm_Print_Polish_Report.Show()
        End If
    End Sub

    ''' <summary>
    ''' Swallows the apostrophe key (code 39) so it never reaches the item filter; every other key
    ''' passes through.
    ''' </summary>
    Private Sub T_Filter_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Filter.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on every keystroke, so E_ID holds an ID only while the text exactly matches an employee
    ''' name. Partial text clears E_ID, and the loads then skip the employee condition.
    ''' </summary>
    Private Sub CB_D_Employee_TextChanged(sender As Object, e As EventArgs) Handles CB_D_Employee.TextChanged
        Try

            sql = "Select ID from Setup_Employee where Employee = @Employee and Delete_Flag='0'"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", CB_D_Employee.Text)
            adp = New SqlDataAdapter(cmd)

            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            If dt.Rows.Count > 0 Then
                E_ID = dt.Rows(0).Item("ID")
            Else
                E_ID = ""
            End If
        Catch
            E_ID = ""
        End Try
    End Sub
End Class
