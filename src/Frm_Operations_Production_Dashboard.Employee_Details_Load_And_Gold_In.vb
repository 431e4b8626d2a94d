' Production dashboard logic: it looks up employees (rows of the Suppliers table), lists their
' production transactions, and records gold handed in, converting between karat weights and a 995
' basis. The shared fields sql, cmd, adp and con are reused by every query, and each query opens
' and closes the one connection that the Load handler creates, so Load must run before any other
' handler queries. A grid click stores the employee key in S_ID, which Retrieve_Employee_Details
' and B_IN_Click then read. B_IN_Click stores amounts converted to 995, and
' Retrieve_Employee_Details scales them back by 995/fineness for whichever karat CB_S_Stock_Type
' shows.
Imports System.Configuration
Imports System.Data.SqlClient


Partial Public Class Frm_Operations_Production_Dashboard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the selected employee's key into S_ID2 and the name cell into T_Supplier2, kept apart
    ''' from the S_ID used by the details view.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click

        Try
            ' Reading SelectedRows(0) throws when no row is selected, and ToString throws on a
            ' Nothing cell value. The Catch leaves both S_ID2 and T_Supplier2 unchanged in either
            ' case.
            S_ID2 = DG_Employees.Item(1, DG_Employees.SelectedRows(0).Index).Value.ToString()
        Catch
            Exit Sub
        End Try
        T_Supplier2.Text = DG_Employees.Item(2, DG_Employees.SelectedRows(0).Index).Value.ToString()

    End Sub

    ''' <summary>
    ''' Turns an 18K weight into its 995 equivalent with the fixed ratio 750/995 and rounds to 3
    ''' decimals: for example, 10 gives 7500/995 = 7.5376… and then 7.538. Empty or non-numeric text
    ''' makes CDbl throw, and the empty Catch ignores it. A zero leaves the 995 box as it was.
    ''' </summary>
    Private Sub T_TF_Transfer_Amount_18K_TextChanged(sender As Object, e As EventArgs) Handles T_TF_Transfer_Amount_18K.TextChanged
        Try
            If CDbl(T_TF_Transfer_Amount_18K.Text) <> 0 Then

                ' The unrounded product is first stored as text, then parsed back and rounded in a
                ' second assignment.
                T_TF_Transfer_Amount.Text = CDbl(T_TF_Transfer_Amount_18K.Text) * 750 / 995
                T_TF_Transfer_Amount.Text = Math.Round(CDbl(T_TF_Transfer_Amount.Text), 3)

            End If
        Catch

        End Try
    End Sub
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        Frm_Production_Dashboard_Loss_Details.Show()
    End Sub
    ''' <summary>
    ''' Receiver is assigned before Show, so the capture form already holds the value when it opens.
    ''' </summary>
    Private Sub BP_Capture_Image_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image.Click
        Frm_Capture_Image.Receiver = "Production Dashboard"
        Frm_Capture_Image.Show()
    End Sub

    ''' <summary>
    ''' Keeps the transfer panel's 18K balance in step with the safe balance, including when
    ''' Load_Summary fills it.
    ''' </summary>
    Private Sub T_Safe_Gold_Balance_18K_TextChanged(sender As Object, e As EventArgs) Handles T_Safe_Gold_Balance_18K.TextChanged
        T_TF_Safe_Gold_Balance_18K.Text = T_Safe_Gold_Balance_18K.Text
    End Sub

    ''' <summary>
    ''' Routes the typed amount by stock type. An 18K amount goes into the 18K transfer box, whose
    ''' own TextChanged handler then converts it to 995. A 995 amount is copied unchanged. Any other
    ''' stock type copies nothing.
    ''' </summary>
    Private Sub T_Gold_Amount_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_Amount.TextChanged

        If CB_Stock_Type.Text = "18K" Then
            T_TF_Transfer_Amount_18K.Text = T_Gold_Amount.Text
        ElseIf CB_Stock_Type.Text = "995" Then

            T_TF_Transfer_Amount.Text = T_Gold_Amount.Text

        End If

    End Sub

    ''' <summary>
    ''' Reruns the employee search on every keystroke. The filter is a parameter wrapped in '%' on
    ''' the server side, so it matches anywhere in Name; an empty filter lists every row with
    ''' delete_flag '0'.
    ''' </summary>
    Private Sub T_Employee_Filter_TextChanged(sender As Object, e As EventArgs) Handles T_Employee_Filter.TextChanged
        sql = " select ID,Name,Account_Balance,Account_Balance_Gold  FROM Suppliers
        where delete_flag='0' and Name like '%' + @Filter + '%'  order by Name  asc "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Filter", T_Employee_Filter.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dtblData = New DataTable()
        con.Open()
        ' ExecuteNonQuery runs the SELECT once and discards the result; Fill then runs it again to
        ' fill the table, leaving the already open connection open for Close below.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtblData)
        con.Close()
        DG_Employees.DataSource = dtblData
        ' The column is hidden by position, so reordering the SELECT or the grid's own columns
        ' changes which column disappears.
        DG_Employees.Columns(1).Visible = False

    End Sub



    ''' <summary>
    ''' Clicking an employee cell sets S_ID from column 1, loads that employee's figures and shows
    ''' the action panel with column 2 as the name. When nothing is selected it exits before
    ''' touching S_ID or the panel.
    ''' </summary>
    Private Sub DG_EMPLOYEES_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Employees.CellContentClick

        Try
            S_ID = DG_Employees.Item(1, DG_Employees.SelectedRows(0).Index).Value.ToString()
        Catch
            Exit Sub
        End Try
        Retrieve_Employee_Details()
        P_Employee_Actions.Visible = True
        L_Employee_Name.Text = "Employee: " & DG_Employees.Item(2, DG_Employees.SelectedRows(0).Index).Value.ToString()

    End Sub

    ''' <summary>
    ''' Fills the detail view with four queries whose fineness factor is picked from
    ''' CB_S_Stock_Type: this employee's transactions, loss totals by type, this employee's IN/OUT
    ''' totals and difference, and totals by description. Stored amounts are on a 995 basis, so each
    ''' query multiplies by 995/fineness. For example, an 18K view shows a stored IN of 7.538 as
    ''' 7.538*995/750 ≈ 10.0. Only the transaction list and the totals are limited to S_ID; the loss
    ''' and description summaries cover every employee in the date range.
    ''' </summary>
    Sub Retrieve_Employee_Details()

        ' The totals are cleared first, so they stay blank if the stock type is unknown or the
        ' totals query returns NULL sums.
        T_Total_In.Clear()
        T_Total_Out.Clear()
        T_Total_Diff.Clear()

        If CB_S_Stock_Type.Text = "18K" Then

            sql = " Select ID,Entry_Date,Description,[IN] *995/750 as [IN],OUT *995/750 as [OUT],
            Loss_Type,Loss_Value *995/750 as [Loss Value],Image_DB
            From Production_Transactions
                Where S_ID =@S_ID and Delete_Flag='0' and Entry_Date between @Date_From 
                    and @Date_To "

        ElseIf CB_S_Stock_Type.Text = "14K" Then

            sql = " Select ID,Entry_Date,Description,[In] *995/585 as [IN],OUT *995/585 as [OUT],
            Loss_Type,Loss_Value *995/585 as [Loss Value],Image_DB
            From Production_Transactions
                Where S_ID =@S_ID and Delete_Flag='0'  and Entry_Date between @Date_From 
                    and @Date_To   "

        ElseIf CB_S_Stock_Type.Text = "21K" Then

            sql = " Select ID,Entry_Date,Description,[In] *995/875 as [IN],OUT *995/875 as [OUT],
            Loss_Type,Loss_Value *995/875 as [Loss Value],Image_DB
            From Production_Transactions
                Where S_ID =@S_ID and Delete_Flag='0'  and Entry_Date between @Date_From 
                    and @Date_To "

        ElseIf CB_S_Stock_Type.Text = "22K" Then

            sql = " Select ID,Entry_Date,Description,[In] * 995/917 as [IN],OUT *995/917 as [OUT],
            Loss_Type,Loss_Value *995/917 as [Loss Value],Image_DB
            From Production_Transactions
                Where S_ID =@S_ID and Delete_Flag='0'  and Entry_Date between @Date_From 
                    and @Date_To "

        ElseIf CB_S_Stock_Type.Text = "24K" Then

            ' 24K divides by 999.99, not 1000, so a stored 995 weight of 10 shows as 10*995/999.99
            ' ≈ 9.950.
            sql = " Select ID,Entry_Date,Description,[In] *995/999.99 as [IN],OUT *995/999.99 as [OUT],
            Loss_Type,Loss_Value *995/999.99 as [Loss Value],Image_DB
            From Production_Transactions
                Where S_ID =@S_ID and Delete_Flag='0' and Entry_Date between @Date_From 
                    and @Date_To "

        ElseIf CB_S_Stock_Type.Text = "9K" Then

            sql = " Select ID,Entry_Date,Description,[In] *995/375 as [IN],OUT *995/375 as [OUT],
            Loss_Type,Loss_Value *995/375 as [Loss Value],Image_DB
            From Production_Transactions
                Where S_ID =@S_ID and Delete_Flag='0'  and Entry_Date between @Date_From 
                    and @Date_To "

        Else
            ' An unrecognised stock type leaves all grids as they were. Because of this exit, the
            ' later If chains without an Else always find sql assigned by one of their branches.
            Exit Sub

        End If

        cmd = New SqlCommand(sql, con)
        ' If(S_ID, "") gives the parameter an empty string when no employee has been picked yet,
        ' so the command never carries a Nothing value.
        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
        ' The range is built as text from the pickers, with times added to cover each day from
        ' midnight to 23:59:59. SQL Server parses these strings, so they depend on the pickers'
        ' format and the server's date settings.
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Text & " 11:59:59 PM")
        adp = New SqlDataAdapter(cmd)
        Dim dtblData = New DataTable()
        con.Open()
        ' The Finally closes the connection even if the query fails, so the next con.Open does not
        ' meet a connection that is still open.
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtblData)
        Finally
            con.Close()
        End Try
        DG_Employee_Details.DataSource = dtblData
        Cls_Grid_Picture_Column.Add(DG_Employee_Details, "Image_DB")

        DG_Employee_Details.Columns("Description").Width = 250
        DG_Employee_Details.Columns("Image_DB").Width = 90

        ' Two-decimal formats are set by index; these positions must stay aligned with the IN, OUT
        ' and loss columns if the SELECT list or the grid's columns change.
        DG_Employee_Details.Columns(4).DefaultCellStyle.Format = "N2"
        DG_Employee_Details.Columns(5).DefaultCellStyle.Format = "N2"
        DG_Employee_Details.Columns(7).DefaultCellStyle.Format = "N2"

        ' The cast needs Image_DB to be a DataGridViewImageColumn after the Add call above, or it
        ' throws InvalidCastException.
        CType(DG_Employee_Details.Columns("Image_DB"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch

        DG_Employee_Details.Columns(1).Visible = False

        ' Loss Details

        If CB_S_Stock_Type.Text = "18K" Then

            ' Loss_Type <> '' drops both empty and NULL loss types, since a comparison with NULL
            ' is never true.
            sql = " Select Loss_Type,Sum(Loss_Value *995/750)   as [Loss_Amount] From Production_Transactions
                Where Entry_Date between @Date_From
                            and @Date_To and Delete_Flag='0'  and Loss_Type <>'' 
                Group by Loss_Type "

        ElseIf CB_S_Stock_Type.Text = "14K" Then

            sql = " Select Loss_Type,Sum(Loss_Value *995/585)   as [Loss_Amount] From Production_Transactions
                Where Entry_Date between @Date_From
                            and @Date_To and Delete_Flag='0'  and Loss_Type <>'' 
                Group by Loss_Type "

        ElseIf CB_S_Stock_Type.Text = "21K" Then

            sql = " Select Loss_Type,Sum(Loss_Value *995/875)   as [Loss_Amount] From Production_Transactions
                Where Entry_Date between @Date_From
                            and @Date_To and Delete_Flag='0'   and Loss_Type <>'' 
                Group by Loss_Type "

        ElseIf CB_S_Stock_Type.Text = "22K" Then

            sql = " Select Loss_Type,Sum(Loss_Value *995/917)   as [Loss_Amount] From Production_Transactions
                Where Entry_Date between @Date_From
                            and @Date_To and Delete_Flag='0'  and Loss_Type <>'' 
                Group by Loss_Type "

        ElseIf CB_S_Stock_Type.Text = "24K" Then

            sql = " Select Loss_Type,Sum(Loss_Value *995/999.99)   as [Loss_Amount] From Production_Transactions
                Where Entry_Date between @Date_From
                            and @Date_To and Delete_Flag='0'  and Loss_Type <>'' 
                Group by Loss_Type "

        ElseIf CB_S_Stock_Type.Text = "9K" Then

            sql = " Select Loss_Type,Sum(Loss_Value *995/375)   as [Loss_Amount] From Production_Transactions
                Where Entry_Date between @Date_From
                            and @Date_To  and Delete_Flag='0'  and Loss_Type <>'' 
                Group by Loss_Type "

        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Text & " 11:59:59 PM")
        adp = New SqlDataAdapter(cmd)
        Dim dtbl_Loss_Details = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtbl_Loss_Details)
        con.Close()
        DG_Loss_Details.DataSource = dtbl_Loss_Details
        ' Column 1 is Loss_Amount, the only numeric column of this grid.
        DG_Loss_Details.Columns(1).DefaultCellStyle.Format = "N2"

        If CB_S_Stock_Type.Text = "18K" Then

            ' With no matching rows each SUM returns NULL. The difference is NULL whenever either
            ' sum is NULL; otherwise IN 30 and OUT 12 give 18.
            sql = " Select Sum([IN] *995/750) ,Sum(OUT *995/750), Sum([IN] *995/750) - Sum(OUT *995/750)    From Production_Transactions
                Where S_ID =@S_ID and Delete_Flag='0'  and Entry_Date between @Date_From 
                    and @Date_To "

        ElseIf CB_S_Stock_Type.Text = "14K" Then

            sql = " Select Sum([IN] *995/585) ,Sum(OUT *995/585), Sum([IN] *995/585) - Sum(OUT *995/585)    From Production_Transactions
                Where S_ID =@S_ID and Delete_Flag='0'  and Entry_Date between @Date_From 
                    and @Date_To "

        ElseIf CB_S_Stock_Type.Text = "21K" Then

            sql = " Select Sum([IN] *995/875) ,Sum(OUT *995/875), Sum([IN] *995/875) - Sum(OUT *995/875)    From Production_Transactions
                Where S_ID =@S_ID and Delete_Flag='0'  and Entry_Date between @Date_From 
                    and @Date_To "

        ElseIf CB_S_Stock_Type.Text = "22K" Then

            sql = " Select Sum([IN] *995/917) ,Sum(OUT *995/917), Sum([IN] *995/917) - Sum(OUT *995/917)    From Production_Transactions
                Where S_ID =@S_ID and Delete_Flag='0'  and Entry_Date between @Date_From 
                    and @Date_To "

        ElseIf CB_S_Stock_Type.Text = "24K" Then

            sql = " Select Sum([IN] *995/999.99) ,Sum(OUT *995/999.99), Sum([IN] *995/999.99) - Sum(OUT *995/999.99)    From Production_Transactions
                Where S_ID =@S_ID and Delete_Flag='0' and Entry_Date between @Date_From 
                    and @Date_To "

        ElseIf CB_S_Stock_Type.Text = "9K" Then

            sql = " Select Sum([IN] *995/375) ,Sum(OUT *995/375), Sum([IN] *995/375) - Sum(OUT *995/375)    From Production_Transactions
                Where S_ID =@S_ID and Delete_Flag='0' and Entry_Date between @Date_From 
                    and @Date_To "

        Else
            Exit Sub

        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Text & " 11:59:59 PM")
        adp = New SqlDataAdapter(cmd)
        Dim dtblIn_Out = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtblIn_Out)
        con.Close()

        Try
            ' Assigning a DBNull from a NULL sum to Text throws, and the empty Catch swallows it.
            ' The boxes assigned before the failing one keep their values, and the rest stay
            ' cleared.
            T_Total_In.Text = dtblIn_Out.Rows(0).ItemArray(0)
            T_Total_Out.Text = dtblIn_Out.Rows(0).ItemArray(1)
            T_Total_Diff.Text = dtblIn_Out.Rows(0).ItemArray(2)
        Catch
        End Try

        If CB_S_Stock_Type.Text = "18K" Then

            ' Groups by Description over all employees in the range, with no S_ID filter.
            sql = " Select Description,Sum([IN] *995/750)   as [TOTAL IN],Sum([OUT] *995/750)   as [TOTAL OUT] From Production_Transactions
                Where Entry_Date between @Date_From
                            and @Date_To and Delete_Flag='0'  
                Group by Description "

        ElseIf CB_S_Stock_Type.Text = "14K" Then

            sql = " Select Description,Sum([IN] *995/585)   as [TOTAL IN],Sum([OUT] *995/585)   as [TOTAL OUT] From Production_Transactions
                Where Entry_Date between @Date_From
                            and @Date_To and Delete_Flag='0'  
                Group by Description "

        ElseIf CB_S_Stock_Type.Text = "21K" Then

            sql = " Select Description,Sum([IN] *995/875)   as [TOTAL IN],Sum([OUT] *995/875)   as [TOTAL OUT] From Production_Transactions
                Where Entry_Date between @Date_From
                            and @Date_To and Delete_Flag='0'  
                Group by Description "

        ElseIf CB_S_Stock_Type.Text = "22K" Then

            sql = " Select Description,Sum([IN] *995/917)   as [TOTAL IN],Sum([OUT] *995/917)   as [TOTAL OUT] From Production_Transactions
                Where Entry_Date between @Date_From
                            and @Date_To and Delete_Flag='0' 
                Group by Description "

        ElseIf CB_S_Stock_Type.Text = "24K" Then

            sql = " Select Description,Sum([IN] *995/999.99)   as [TOTAL IN],Sum([OUT] *995/999.99)   as [TOTAL OUT] From Production_Transactions
                Where Entry_Date between @Date_From
                            and @Date_To and Delete_Flag='0'   
                Group by Description "

        ElseIf CB_S_Stock_Type.Text = "9K" Then

            sql = " Select Description,Sum([IN] *995/375)   as [TOTAL IN],Sum([OUT] *995/375)   as [TOTAL OUT] From Production_Transactions
                Where Entry_Date between @Date_From
                            and @Date_To and Delete_Flag='0'  
                Group by Description "

        End If



        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Text & " 11:59:59 PM")
        adp = New SqlDataAdapter(cmd)
        Dim dtblItems_Summary = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtblItems_Summary)
        con.Close()
        DG_Details_Description.DataSource = dtblItems_Summary
        DG_Details_Description.Columns(1).DefaultCellStyle.Format = "N2"
        DG_Details_Description.Columns(2).DefaultCellStyle.Format = "N2"
    End Sub

    Private Sub Frm_Operations_Production_Dashboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Language and layout are applied before any data is bound.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        'Load the layout setup
        ControlCustomizer.LayoutConfigFromMain(Me)

        ' The connection string is read from appSettings key "Connectionstring". Every query in
        ' this form opens and closes this one object.
        con = New SqlConnection()
        con.ConnectionString = ConfigurationManager.AppSettings.Get("Connectionstring")

        Load_Summary()

        CB_Loss_Type.Items.Clear()
        sql = " select Loss_Type FROM Setup_Loss_Type  Order by Loss_Type asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dtbl_Loss_Type = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtbl_Loss_Type)
        con.Close()
        Try
            ' Do…Loop Until runs the body before testing. With zero loss types, Rows(0) throws,
            ' and the Catch leaves the combo empty.
            Dim i As Integer = 0
            Do
                CB_Loss_Type.Items.Add(dtbl_Loss_Type.Rows(i).ItemArray(0).ToString)
                i = i + 1
            Loop Until i = dtbl_Loss_Type.Rows.Count
        Catch

        End Try

        sql = "Select Description,Barcode,Gems_Inventory,Out_As_Piece
        FROM Setup_Prod_Description  
            Order by Description asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dtbl_Desc = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtbl_Desc)
        con.Close()
        ' Description is shown and Barcode serves as the value. SelectedIndex -1 clears the
        ' automatic selection of the first row that binding makes.
        CB_Description.DataSource = dtbl_Desc
        CB_Description.DisplayMember = dtbl_Desc.Columns("Description").ToString()
        CB_Description.ValueMember = dtbl_Desc.Columns("Barcode").ToString()
        CB_Description.SelectedIndex = -1

        'Default Description
        If Frm_Main.Default_Production_Description <> "" Then
            ' The configured default description is applied by text after the list is bound.
            CB_Description.Text = Frm_Main.Default_Production_Description
        End If

    End Sub
    ''' <summary>
    ''' Reads the funds row with the highest id (order by id desc) and copies its columns, by
    ''' position, into the balance boxes through the DG_Temp grid. It expects the funds table to
    ''' hold at least one row, since Item(…, 0) needs row 0 to exist.
    ''' </summary>
    Sub Load_Summary()

        'Funds 1st GridView
        sql = "Select  Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,
            Safe_Gold_22K, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_995,Safe_Secondary from funds order by id desc"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dtblSum = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtblSum)
        con.Close()
        DG_Temp.DataSource = dtblSum

        ' Indices 0 to 10 follow the SELECT order: Safe_Usd, Safe_Gold_18K, 21K, 14K, 24K, 22K,
        ' Cashier_Usd, Safe_Cheques, Cashier_Cheques, Safe_Gold_995, Safe_Secondary. Adding a
        ' column in the middle shifts every later box.
        T_Safe_Usd_Balance.Text = DG_Temp.Item(0, 0).Value.ToString()
        T_Safe_Gold_Balance_18K.Text = DG_Temp.Item(1, 0).Value.ToString()
        T_Safe_Gold_Balance_21K.Text = DG_Temp.Item(2, 0).Value.ToString()
        T_Safe_Gold_Balance_14K.Text = DG_Temp.Item(3, 0).Value.ToString()
        T_Safe_Gold_Balance_24K.Text = DG_Temp.Item(4, 0).Value.ToString()
        T_Safe_Gold_Balance_22K.Text = DG_Temp.Item(5, 0).Value.ToString()

        T_Cashier_Balance_USD.Text = DG_Temp.Item(6, 0).Value.ToString()
        T_Safe_Cheque_Balance.Text = DG_Temp.Item(7, 0).Value.ToString()
        T_Cashier_Cheque_Balance.Text = DG_Temp.Item(8, 0).Value.ToString()
        T_Safe_Gold_Balance_995.Text = DG_Temp.Item(9, 0).Value.ToString()
        T_Safe_Secondary_Balance.Text = DG_Temp.Item(10, 0).Value.ToString()

    End Sub
    ''' <summary>
    ''' Records gold handed in by the selected employee. It checks the inputs, converts the weight
    ''' to a 995 basis using the stock-type values held on Frm_Main, inserts the transaction, then
    ''' clears the inputs and refreshes the details.
    ''' </summary>
    Private Sub B_IN_Click(sender As Object, e As EventArgs) Handles B_IN.Click

        If CB_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description is mandatory")
            Exit Sub
        End If

        If T_Gold_Amount.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Gold Amount is mandatory")
            Exit Sub
        End If

        ' VB string equality treats Nothing as equal to "", so this check also stops the insert
        ' when no employee was ever selected.
        If S_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Employee / Supplier is mandatory")
            Exit Sub
        End If


        ' Gold_Pure is a String, so the Double result is converted to text and sent as a string
        ' parameter for the server to convert. T_Gold_Amount must parse as a number, or CDbl
        ' throws here without a handler.
        Dim Gold_Pure As String
        If CB_Stock_Type.Text = "18K" Then

            ' If Stock_Type_18K_Value is 750, a weight of 10 is stored as 10*750/995 ≈ 7.538,
            ' which the 18K detail view turns back into about 10.
            Gold_Pure = CDbl(T_Gold_Amount.Text) * Frm_Main.Stock_Type_18K_Value / 995

        ElseIf CB_Stock_Type.Text = "14K" Then

            Gold_Pure = CDbl(T_Gold_Amount.Text) * Frm_Main.Stock_Type_14K_Value / 995

        ElseIf CB_Stock_Type.Text = "21K" Then

            Gold_Pure = CDbl(T_Gold_Amount.Text) * Frm_Main.Stock_Type_21K_Value / 995

        ElseIf CB_Stock_Type.Text = "22K" Then

            Gold_Pure = CDbl(T_Gold_Amount.Text) * Frm_Main.Stock_Type_22K_Value / 995

        ElseIf CB_Stock_Type.Text = "24K" Then

            Gold_Pure = CDbl(T_Gold_Amount.Text) * Frm_Main.Stock_Type_24K_Value / 995

        ElseIf CB_Stock_Type.Text = "9K" Then

            Gold_Pure = CDbl(T_Gold_Amount.Text) * Frm_Main.Stock_Type_9K_Value / 995

        Else
            ' An unrecognised stock type ends the handler without an insert or a message.
            Exit Sub
        End If

        ' Out and Delete_Flag are fixed at '0', so the row counts only as IN and shows up in the
        ' non-deleted queries. The loss columns are left unset.
        sql = " Insert Into Production_Transactions (Operation_Day,S_ID,Entry_date,Description,[In],Out,Delete_Flag) 
            values 
         (@Operation_Day,@S_ID,@Entry_Date,@Description,@In,'0','0')"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Operation_Day", If(Frm_Main.Operation_Day, ""))
        cmd.Parameters.AddWithValue("@S_ID", S_ID)
        ' Entry_Date is the local time as text in the current culture, and the server parses it.
        ' The range filters in Retrieve_Employee_Details compare against this stored value.
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
        cmd.Parameters.AddWithValue("@Description", CB_Description.Text)
        cmd.Parameters.AddWithValue("@In", Gold_Pure)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        CB_Description.Text = ""
        ' Clearing the amount fires its TextChanged handler, which copies "" into a transfer box.
        ' For 18K the conversion handler then fails on CDbl("") and ignores it.
        T_Gold_Amount.Clear()
        ' The refresh uses CB_S_Stock_Type, the view's karat, which can differ from the
        ' CB_Stock_Type used to convert this entry.
        Retrieve_Employee_Details()

    End Sub
End Class
