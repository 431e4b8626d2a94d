' Lists suppliers whose name or mobile contains the lookup text and shows their cash and gold
' balance totals. The report can be printed, by copying the grid into the Z_Clients table before
' the print form opens, or exported to a CSV file. The search button builds the query into the
' shared sql field and then load_grid runs it on the shared connection. Printing and export read
' only what the grid holds, so a search must run first. check_DG keeps printing disabled while the
' grid has no data rows.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports System.IO.File
Imports System.Environment
Imports SyriLix.Cls_Other_Functions
Public Class Frm_Reports_Suppliers
    ''' <summary>
    ''' Holds the query text that load_grid runs; the print handler overwrites it with its own
    ''' statements.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    Private Sub Frm_Reports_Suppliers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Takes the first appSettings entry by position, not by key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        check_DG()
    End Sub
    ''' <summary>
    ''' The two check boxes mirror each other, so exactly one stays checked; setting the partner to
    ''' its current state raises no further event, which ends the chain.
    ''' </summary>
    Private Sub CB_QTY_Greater_Zero_CheckedChanged(sender As Object, e As EventArgs) Handles CB_QTY_Greater_Zero.CheckedChanged
        If CB_QTY_Greater_Zero.Checked = True Then
            CB_Qty_All.Checked = False
        Else
            CB_Qty_All.Checked = True
        End If
    End Sub
    Private Sub CB_Qty_All_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Qty_All.CheckedChanged
        If CB_Qty_All.Checked = True Then
            CB_QTY_Greater_Zero.Checked = False
        Else
            CB_QTY_Greater_Zero.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Swallows the apostrophe (character code 39).
    ''' </summary>
    Private Sub Frm_Reports_Clients_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        If Microsoft.VisualBasic.Asc(CChar(e.KeyChar.ToString)) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Public Sub check_DG()
        ' A count of 1 is only the trailing new row, meaning no supplier rows.
        If DG.RowCount = 1 Then
            B_Print_Report.Enabled = False
        Else
            B_Print_Report.Enabled = True
        End If
    End Sub
    Public Sub load_grid()
        cmd = New SqlCommand(sql, con)
        ' The query wraps this value in % wildcards, so empty text matches every supplier that is
        ' not deleted.
        cmd.Parameters.AddWithValue("@LookUp", T_LookUp.Text.ToString)
        adp = New SqlDataAdapter(cmd)
        Dim Dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = Dt
        With DG
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG1"
        End With
        ' Totals start at "0" and are re-parsed on each step; for example, balances 100.5 and 20
        ' accumulate to 120.5 before formatting.
        T_Total.Text = "0"
        T_Total_Gold.Text = "0"
        Try
            Dim i As Integer = 0
            ' The trailing new row has no value, so its ToString throws and the empty Catch ends
            ' the loop. A non-numeric balance also stops the totals there; a null balance is skipped.
            Do
                ' Columns 2 and 3 are Balance and Balance Gold, by their position in the SELECT
                ' list.
                If Not IsDBNull(DG.Item(2, i).Value) Then T_Total.Text = CDbl(T_Total.Text) + CDbl(DG.Item(2, i).Value.ToString)
                If Not IsDBNull(DG.Item(3, i).Value) Then T_Total_Gold.Text = CDbl(T_Total_Gold.Text) + CDbl(DG.Item(3, i).Value.ToString)
                i = i + 1
            Loop Until i = DG.Rows.Count
        Catch
        End Try
        ' Uses the Standard named format.
        T_Total.Text = Format(T_Total.Text, "Standard")
        T_Total_Gold.Text = Format(T_Total_Gold.Text, "Standard")
    End Sub
    Private Sub T_LookUp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_LookUp.KeyPress
        If Microsoft.VisualBasic.Asc(CChar(e.KeyChar.ToString)) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub Button1_Click_1(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Rows whose delete_flag is '0' are listed; when "all" is unchecked, only suppliers with a
    ''' positive cash or gold balance are kept.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        sql = " select  id as [Supplier ID],Name as [NAME],account_balance as [Balance],account_balance_Gold as [Balance Gold],
                mobile,email,address,Active_Date,
                    MOF,REMARKS
            from Suppliers 
            where (Name like N'%' + @LookUp + N'%'  or Mobile like  N'%' + @LookUp + N'%') 
                        and delete_flag='0' "
        If CB_Qty_All.Checked = False Then
            sql = sql + " and (account_balance >0 or account_balance_Gold >0) "
        End If
        ' The earlier pieces end in a space, so this clause can be appended without one.
        sql = sql + "order by Name asc "
        load_grid()
        check_DG()
    End Sub
    ''' <summary>
    ''' Empties Z_Clients and inserts one row per grid row. Columns 0 to 7 are copied by position,
    ''' and the grand totals are repeated on every row.
    ''' </summary>
    Private Sub B_Print_Report_Click(sender As Object, e As EventArgs) Handles B_Print_Report.Click
        Try
            sql = " delete Z_Clients"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Dim i As Int16 = 0
            Do
                sql = "insert into Z_Clients (Client_ID,Name,account_balance,account_balance_Gold,mobile,email,address,Active_Date,total,Total_Gold) " _
                  & "values (@Client_ID,@Name,@account_balance,@account_balance_Gold,@mobile,@email,@address,@Active_Date,@total,@Total_Gold)"
                cmd = New SqlCommand(sql, con)
                ' On the trailing new row Value is Nothing, so ToString throws and the empty Catch
                ' ends the inserts there.
                cmd.Parameters.AddWithValue("@Client_ID", DG.Item(0, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Name", DG.Item(1, i).Value.ToString)
                cmd.Parameters.AddWithValue("@account_balance", DG.Item(2, i).Value.ToString)
                cmd.Parameters.AddWithValue("@account_balance_Gold", DG.Item(3, i).Value.ToString)
                cmd.Parameters.AddWithValue("@mobile", DG.Item(4, i).Value.ToString)
                cmd.Parameters.AddWithValue("@email", DG.Item(5, i).Value.ToString)
                cmd.Parameters.AddWithValue("@address", DG.Item(6, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Active_Date", DG.Item(7, i).Value.ToString)
                cmd.Parameters.AddWithValue("@total", T_Total.Text)
                cmd.Parameters.AddWithValue("@Total_Gold", T_Total_Gold.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                i = i + 1
            Loop Until i = DG.Rows.Count
        Catch
        Finally
            ' Closes the connection if an insert throws while it is open.
            con.Close()
        End Try
        ' The print form opens whatever the loop's outcome.
        Frm_Print_Suppliers.Show()
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
    Private Sub B_Export2_Click(sender As Object, e As EventArgs) Handles B_Export2.Click
        ' The path is joined directly to the file name, so it must end with a directory separator.
        Dim exportPath As String = Frm_Main.Export_CSV_Directory
        If Not Directory.Exists(exportPath) Then
            Directory.CreateDirectory(exportPath)
        End If
        Dim DateTime As String
        Dim curDate As String = Now ' Store date and time values 
        ' The timestamp runs to milliseconds, so each export gets its own file name.
        DateTime = Now.ToString("ddMMyyyyHHmmssfff")
        Dim file_name As String = exportPath & "Suppliers_" & DateTime & ".csv"
        Try
            Delete(file_name)
        Catch
        End Try
        Dim name As String = ""
        ' AppendText creates the file when it does not exist.
        Dim sw As StreamWriter = AppendText(file_name)
        If Exists(file_name) Then
            ' The header has 14 columns. Each row fills Company, Email, Mobile, Opening Balance
            ' and Date, and leaves the other columns empty, including the final Tax Id column
            ' after the trailing comma.
            sw.Write("Company,Email,Phone,Mobile,Fax,Website,Street,City,Provinve/Region/State,Postal code,Country,Opening Balance,Date,Tax Id Number")
            sw.Write(Environment.NewLine)

            Dim NoOfRecords As String = DG.RowCount - 1
            Dim i = 0
            ' Stops before the trailing new row.
            Do While i < DG.RowCount - 1
                ' The name, email and date are quoted when they hold a comma, a quote or a line break.
                sw.Write(Csv_Field(DG("NAME", i).Value.ToString) & ",")
                sw.Write(Csv_Field(DG("email", i).Value.ToString) & ",")
                sw.Write(",")
                ' Mobile is written unquoted, as is the balance below.
                sw.Write(DG("mobile", i).Value.ToString & ",")
                sw.Write(",")

                sw.Write(",")
                sw.Write(",")
                sw.Write(",")
                sw.Write(",")
                sw.Write(",")
                sw.Write(",")
                sw.Write(DG("Balance", i).Value.ToString & ",")
                sw.Write(Csv_Field(DG("Active_Date", i).Value.ToString) & ",")
                sw.Write(Environment.NewLine)
                i = i + 1
            Loop
        End If
        sw.Close()
        LocalizedMsgBox("Export Successfully Done.")
        ' Opens the export folder in the system shell.
        Process.Start(Frm_Main.Export_CSV_Directory)
    End Sub
End Class
