' Lists supplier purchases between two dates in a grid, totals their grams and amounts, and then
' either copies the rows into a staging table and opens the print form, or writes them to a CSV
' file. B_Load_Click builds a parameterized query into the shared sql string and sqlParams
' dictionary. load_grid runs that query on the shared connection and fills the grid and the two
' total boxes. Printing and export both read the grid, and printing also reads the totals, so a
' load must come first.
Option Explicit On
Imports System.Data
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.IO
Public Class Frm_Reports_Supplier_Purchases
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Parameter name to string value. B_Load_Click clears and refills it, and load_grid adds every
    ''' entry to the command.
    ''' </summary>
    Dim sqlParams As New Dictionary(Of String, String)
    Public Receiver As String

    Private Sub Frm_Reports_Supplier_Purchases_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' With the main form's flag at "OFF", the user cannot change the date range from the
        ' pickers' initial values.
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If
    End Sub

    Sub load_grid()
        cmd = New SqlCommand(sql, con)
        For Each p As KeyValuePair(Of String, String) In sqlParams
            cmd.Parameters.AddWithValue(p.Key, p.Value)
        Next
        adp = New SqlDataAdapter(cmd)
        Dim ds As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
        Finally
            con.Close()
        End Try
        DG.DataSource = ds

        With DG
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG1"
        End With

        T_Total_USD.Text = "0"
        T_Total_Grams.Text = "0"

        ' Sums column 6 (Total) and column 4 (Gold_Amount) over rows 0 to Rows.Count-2, leaving
        ' out the last grid row. Each step parses the running text again with CDbl. With three
        ' data rows plus the last row, Rows.Count is 4 and the loop reads rows 0, 1 and 2. If only
        ' the last row exists, its empty cell throws, the empty Catch absorbs it, and both totals
        ' stay "0".
        Try
            Dim DF As Integer = 0

            Do
                T_Total_USD.Text = CDbl(T_Total_USD.Text) + CDbl(DG.Item(6, DF).Value.ToString) 'Total
                T_Total_Grams.Text = CDbl(T_Total_Grams.Text) + CDbl(DG.Item(4, DF).Value.ToString)
                DF = DF + 1
            Loop Until DF = DG.Rows.Count - 1
        Catch
        End Try

        ' "Standard" gives two decimals and group separators, so 1234.5 becomes "1,234.50" in an
        ' English culture. These formatted strings are what Button1_Click later stores.
        T_Total_USD.Text = Format(T_Total_USD.Text, "Standard")
        T_Total_Grams.Text = Format(T_Total_Grams.Text, "Standard")
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The staging table is emptied first so it holds only rows from this run.
        sql = " delete Z_Expenses"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Dim A As Short = 0
        ' Uses the same row bound as the totals loop, so the last grid row is never copied.
        Do While A < DG.Rows.Count - 1
            sql = "insert into Z_Expenses (Supplier,E_ID, Date,Amount,
                            Gold_Amount,Remarks,
            Date_From,Date_To,
                                    Total,Total_Grams) values (@Supplier,@E_ID,@Date,
                    @Amount,@Gold_Amount,
                    @Remarks,@Date_From,@Date_To
                    ,@Total,@Total_Grams)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Supplier", DG.Item("Name", A).Value.ToString)
            cmd.Parameters.AddWithValue("@E_ID", DG.Item(0, A).Value.ToString)
            cmd.Parameters.AddWithValue("@Date", DG.Item("Value_Date", A).Value.ToString)
            ' @Amount takes column 6, the Total column, not the main-currency amount column.
            cmd.Parameters.AddWithValue("@Amount", DG.Item(6, A).Value.ToString)
            cmd.Parameters.AddWithValue("@Gold_Amount", DG.Item("Gold_Amount", A).Value.ToString)
            cmd.Parameters.AddWithValue("@Remarks", DG.Item("Remarks", A).Value.ToString)
            cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date)
            ' Both totals are repeated on every inserted row, as the formatted text from
            ' load_grid.
            cmd.Parameters.AddWithValue("@Total", T_Total_USD.Text)
            cmd.Parameters.AddWithValue("@Total_Grams", T_Total_Grams.Text)
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            A = A + 1
        Loop

        Frm_Print_Supplier_Purchases.Show()
    End Sub

    Public Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click
        sqlParams.Clear()
        sql = " select E_ID as [Purchase#],Value_Date, 
Amount_USD as [Amount " & Frm_Main.Main_Currency_Label & "],
Amount_LBP as [Amount Secondary],Gold_Amount,Rate, Total, E.Remarks ,S.Name as [Name], E.Modified_By
from  Supplier_Purchases E, Suppliers S where   e.S_ID=S.ID 
        and value_date between @Date_From and @Date_To and e.delete_flag='0'"
        ' Both bounds are sent as ISO text at midnight. A value_date with a time after midnight on
        ' the end day therefore falls outside the range.
        sqlParams("@Date_From") = DTP_From.Value.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture) & "T00:00:00"
        sqlParams("@Date_To") = DTP_TO.Value.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture) & "T00:00:00"

        If T_Supplier.Text <> "" Then
            sql &= " and S.Name like @Supplier "
            ' Wildcards on both sides make this a substring match on the supplier name.
            sqlParams("@Supplier") = "%" & T_Supplier.Text & "%"
        End If

        If T_Ref_Number.Text <> "" Then
            sql &= " and E_ID = @Ref_Number "
            ' The reference number is wrapped in single spaces. The match then depends on how the
            ' server converts that text to E_ID's type.
            sqlParams("@Ref_Number") = " " & T_Ref_Number.Text & " "
        End If

        load_grid()
    End Sub

    Private Sub B_Export2_Click(sender As Object, e As EventArgs) Handles B_Export2.Click
        Dim exportFolder As String = Frm_Main.Export_CSV_Directory
        If Not System.IO.Directory.Exists(exportFolder) Then
            System.IO.Directory.CreateDirectory(exportFolder)
        End If

        Dim strdate As String
        ' A millisecond timestamp gives each export its own file name, so the delete below
        ' normally finds nothing.
        strdate = Now.ToString("ddMMyyyyHHmmssfff")

        ' The folder is joined by plain concatenation, so the setting must end with a path
        ' separator.
        Dim exportFile As String = exportFolder & "Supplier_Purchase_" & strdate & ".csv"
        Try
            File.Delete(exportFile)
        Catch
        End Try

        Dim sb As String = ""
        Dim objwriter As StreamWriter
        objwriter = File.AppendText(exportFile)
        Try
        If File.Exists(exportFile) Then
            objwriter.Write("BillNo,Supplier,BillDate,DueDate,Terms,Location,Memo,Account,LineDescription,LineAmount")
            objwriter.Write(Environment.NewLine)
            Dim DF As String = DG.RowCount - 1
            Dim na As Integer = 0
            Do
                ' Only Name and Remarks pass through Csv_Field; the other values are written raw.
                objwriter.Write(DG.Item("Purchase#", na).Value.ToString & ",")
                objwriter.Write(Csv_Field(DG.Item("Name", na).Value.ToString) & ",")
                objwriter.Write(DG.Item("Value_Date", na).Value.ToString & ",")
                objwriter.Write(DG.Item("Value_Date", na).Value.ToString & ",")
                objwriter.Write("" & ",")
                objwriter.Write("" & ",")
                objwriter.Write(Csv_Field(DG.Item("Remarks", na).Value.ToString) & ",")
                ' Column mapping: Account gets Gold_Amount, LineDescription gets Total, and
                ' LineAmount gets the main-currency amount.
                objwriter.Write(DG.Item("Gold_Amount", na).Value.ToString & ",")
                objwriter.Write(DG.Item("Total", na).Value.ToString & ",")
                objwriter.Write(DG.Item(("Amount " & Frm_Main.Main_Currency_Label) & "", na).Value.ToString)
                objwriter.Write(Environment.NewLine)
                na += 1

            Loop Until na = DG.RowCount - 1

        End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        Finally
        objwriter.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Export Successfully Done.")
        ' Opens the export folder in the shell so the user can find the new file.
        System.Diagnostics.Process.Start(Frm_Main.Export_CSV_Directory)
    End Sub
End Class
