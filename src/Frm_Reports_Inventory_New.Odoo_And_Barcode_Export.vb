' Loads an inventory report into the grid DG, adds its columns up into the total boxes, and writes
' the grid rows to timestamped CSV files. The load button runs the query in the shared sql field
' through the shared con, cmd and adp into dsReport. It then binds a fresh view of that data and
' sums every row before calling Load_Totals. Both export buttons read DG by column name, so they
' only work after a load has filled the grid with those columns.
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class Frm_Reports_Inventory_New
    Inherits System.Windows.Forms.Form

    Private Sub B_Load_To_Export_Odoo_Click(sender As Object, e As EventArgs) Handles B_Load_To_Export_Odoo.Click
        Clear_Fields()
        ' When the Qty-below option is chosen, T_NUM must hold a number, so an empty box stops the
        ' load before any query runs.
        If RB_QTY_Less_1.Checked = True And T_NUM.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Qty is mandatory")
            Exit Sub
        End If
        Category_Report = "0"

        Try
            ' Fill adds rows to what is already there, so the old results are removed first; a
            ' failure here is ignored.
            dsReport.Clear()
        Catch ex As Exception

        End Try
        Inv_Report_Query_Odoo()
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        ' The timeout is in seconds, so a slow report may run for up to six minutes.
        cmd.CommandTimeout = 360
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsReport)
        con.Close()

        ' A view of its own each time: Mono's grid does not follow a bound table that is cleared and refilled.
        DG.DataSource = New DataView(dsReport)
        DG.Columns(0).Visible = False

        ' When cost display is "OFF", the cost and profit columns and the gold panel are hidden;
        ' their totals are still calculated below.
        If Frm_Main.Gen_Show_Cost_Price = "OFF" Then
            DG.Columns("Total Cost").Visible = False
            DG.Columns("T_Profit_Percentage").Visible = False
            DG.Columns("Total Diamonds/Stones").Visible = False
            P_Gold.Visible = False
        End If


        Clear_Fields()
        'Calculate The Totals

        Try
            ' The loop runs at least once and stops before the grid's last row. With four rows, G
            ' takes 0, 1 and 2. Any exception, such as an empty grid, a null cell or a box that is
            ' not numeric, ends the summing silently and keeps the totals reached so far.
            Dim G As Integer = 0
            Dim QTY As Double
            Do
                ' The row's Qty weights the carat parts below, so a part of 0.5 on a row with Qty
                ' 3 adds 1.5 carats.
                QTY = DG.Item("Qty", G).Value.ToString


                If DG.Item("Equivalent Platinum", G).Value.ToString <> "" Then
                    ' Each total is kept as text, read back with CDbl, added to and then
                    ' reformatted as "Standard". This relies on CDbl parsing the formatted value
                    ' again.
                    T_Equivalent_Platinum.Text = CDbl(T_Equivalent_Platinum.Text) + CDbl(DG.Item("Equivalent Platinum", G).Value.ToString)
                    T_Equivalent_Platinum.Text = Format(T_Equivalent_Platinum.Text, "Standard")
                End If
                If DG.Item("Equivalent 18K", G).Value.ToString <> "" Then
                    T_Equivalent_18.Text = CDbl(T_Equivalent_18.Text) + CDbl(DG.Item("Equivalent 18K", G).Value.ToString)
                    T_Equivalent_18.Text = Format(T_Equivalent_18.Text, "Standard")
                End If
                If DG.Item("Equivalent Silver", G).Value.ToString <> "" Then
                    T_Equivalent_Silver.Text = CDbl(T_Equivalent_Silver.Text) + CDbl(DG.Item("Equivalent Silver", G).Value.ToString)
                    T_Equivalent_Silver.Text = Format(T_Equivalent_Silver.Text, "Standard")
                End If
                If DG.Item("Total Labor", G).Value.ToString <> "" Then
                    ' The labor and stones totals are added without reformatting, unlike the
                    ' totals around them.
                    T_Total_Labor_Cost_Price.Text = CDbl(T_Total_Labor_Cost_Price.Text) + CDbl(DG.Item("Total Labor", G).Value.ToString)
                End If
                If DG.Item("Total Diamonds/Stones", G).Value.ToString <> "" Then
                    T_Total_Stones_Cost_Price.Text = CDbl(T_Total_Stones_Cost_Price.Text) + CDbl(DG.Item("Total Diamonds/Stones", G).Value.ToString)
                End If
                If DG.Item("Total Cost", G).Value.ToString <> "" Then
                    T_Total_Cost.Text = CDbl(T_Total_Cost.Text) + CDbl(DG.Item("Total Cost", G).Value.ToString)
                    T_Total_Cost.Text = Format(T_Total_Cost.Text, "Standard")
                End If

                If DG.Item("Total Selling", G).Value.ToString <> "" Then
                    T_Total_Selling_Price.Text = CDbl(T_Total_Selling_Price.Text) + CDbl(DG.Item("Total Selling", G).Value.ToString)
                    T_Total_Selling_Price.Text = Format(T_Total_Selling_Price.Text, "Standard")
                End If

                If DG.Item("Qty", G).Value.ToString <> "" Then
                    T_Total_Qty.Text = CDbl(T_Total_Qty.Text) + CDbl(DG.Item("Qty", G).Value.ToString)
                End If
                If DG.Item("Carat Part1", G).Value.ToString <> "" Then
                    T_Total_Carats.Text = CDbl(T_Total_Carats.Text) + (CDbl(DG.Item("Carat Part1", G).Value.ToString) * QTY)
                End If
                If DG.Item("Carat Part2", G).Value.ToString <> "" Then
                    T_Total_Carats.Text = CDbl(T_Total_Carats.Text) + (CDbl(DG.Item("Carat Part2", G).Value.ToString) * QTY)
                End If
                If DG.Item("Carat Part3", G).Value.ToString <> "" Then
                    T_Total_Carats.Text = CDbl(T_Total_Carats.Text) + (CDbl(DG.Item("Carat Part3", G).Value.ToString) * QTY)
                End If

                ' The carat total is reformatted once per row, after all three parts are added.
                T_Total_Carats.Text = Format(T_Total_Carats.Text, "Standard")

                G = G + 1
            Loop Until G = DG.Rows.Count - 1
        Catch ex As Exception

        End Try

        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            ' Converts the 18K equivalent (750 fineness) to the fund's fineness, or to 995 when no
            ' fund type is set. For example, 10 g of 18K becomes 10 × 750 / 995 = 7.54.
            T_Equivalent_995.Text = Math.Round(CDbl(T_Equivalent_18.Text) * 750 / CDbl(Frm_Main.Main_Gold_Fund_Type), 2)
        Else
            T_Equivalent_995.Text = Math.Round(CDbl(T_Equivalent_18.Text) * 750 / 995, 2)
        End If
        T_Equivalent_995.Text = Format(T_Equivalent_995.Text, "Standard")

        Load_Totals()

    End Sub

    Private Sub B_Export_Odoo_Click(sender As Object, e As EventArgs) Handles B_Export_Odoo.Click

        Dim CSV_Files_Directory As String
        ' The file name is joined to this directory without a separator, so the directory setting
        ' must end with one.
        CSV_Files_Directory = Frm_Main.Export_CSV_Directory
        'Load The Directory Or Create It
        If Not Directory.Exists(CSV_Files_Directory) Then
            Directory.CreateDirectory(CSV_Files_Directory)
        End If
        'Delete The Report If already Exist and create new one
        Dim str1, Serial As String
        str1 = Now
        Serial = Now
        ' Now is turned into a string and parsed back, then written as day, month, year, hour,
        ' minute and second. Two exports in the same second would therefore share one file name.
        Serial = CDate(Serial).ToString("ddMMyyyyHHmmss")
        Dim Rep_SaveAsCSVFileName As String = CSV_Files_Directory + "Stock_Odoo_" + Serial + ".csv"

        Try
            ' AppendText would add to an existing file, so any file of the same name is removed
            ' first; a failed delete is ignored.
            File.Delete(Rep_SaveAsCSVFileName)
        Catch ex As Exception
        End Try

        Dim delimiter As String = ""
        Dim sw As StreamWriter = File.AppendText(Rep_SaveAsCSVFileName)

        Try
        If File.Exists(Rep_SaveAsCSVFileName) Then
            'create the heading
            sw.Write("Entry Date," + "Item Code,Description,Qty,Unit_Price_USD,Unit_Price_LBP,Total_Balance_USD, Total_Balance_LBP")
            sw.Write(Environment.NewLine)
            Dim Style1 As String
            Style1 = CStr(DG.RowCount - 1)
            Dim G_C As Integer = 0
            ' The last grid row is skipped, as in the totals loop.
            Do While G_C < DG.RowCount - 1
                sw.Write(DG.Item("Entry_Date", G_C).Value.ToString + ",")
                sw.Write(DG.Item("Barcode", G_C).Value.ToString + ",")
                ' Only Description is quoted, with inner quotes doubled, so commas inside it stay
                ' in one field; the other values are written as they appear.
                sw.Write("""" + DG.Item("Description", G_C).Value.ToString.Replace("""", """""") + """,")
                sw.Write(DG.Item("Qty", G_C).Value.ToString + ",")
                sw.Write(DG.Item("Unit Price USD", G_C).Value.ToString + ",")
                sw.Write(DG.Item("Unit Price LBP", G_C).Value.ToString + ",")
                '===Total USD
                sw.Write(DG.Item("Total Balance USD", G_C).Value.ToString + ",")
                '===Total LBP
                sw.Write(DG.Item("Total Balance LBP", G_C).Value.ToString)
                sw.Write(Environment.NewLine)
                G_C = G_C + 1
            Loop
        End If
        Finally
            ' The writer is closed even if a write fails. The exception then leaves the method
            ' before the success message is shown.
            sw.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Export Successfully Done.")
        ' Opens the export folder with the shell once the file is closed.
        System.Diagnostics.Process.Start(Frm_Main.Export_CSV_Directory)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim CSV_Files_Directory As String
        CSV_Files_Directory = Frm_Main.Export_CSV_Directory
        'Load The Directory Or Create It
        If Not Directory.Exists(CSV_Files_Directory) Then
            Directory.CreateDirectory(CSV_Files_Directory)
        End If
        'Delete The Report If already Exist and create new one
        Dim str1, Serial As String
        str1 = Now
        Serial = Now
        Serial = CDate(Serial).ToString("ddMMyyyyHHmmss")
        ' This export writes only barcode and gold weight pairs, under an "Inventory_" name with
        ' the same timestamp scheme.
        Dim Rep_SaveAsCSVFileName As String = CSV_Files_Directory + "Inventory_" + Serial + ".csv"

        Try
            File.Delete(Rep_SaveAsCSVFileName)
        Catch ex As Exception
        End Try

        ' Any failure while writing ends the export with its message instead of the success message.
        Dim sw As StreamWriter = Nothing
        Try

            Dim delimiter As String = ""
            ' The writer is opened inside the Try, so a folder that cannot be written to is also
            ' reported through the message below.
            sw = File.AppendText(Rep_SaveAsCSVFileName)

            If File.Exists(Rep_SaveAsCSVFileName) Then
                'create the heading
                sw.Write("Barcode,Weight")
                sw.Write(Environment.NewLine)
                Dim Style1 As String
                Style1 = CStr(DG.RowCount - 1)
                Dim G_C As Integer = 0
                Do While G_C < DG.RowCount - 1
                    sw.Write(DG.Item("Barcode", G_C).Value.ToString + ",")
                    sw.Write(DG.Item("G_Weight_Gold", G_C).Value.ToString)
                    sw.Write(Environment.NewLine)
                    G_C = G_C + 1
                Loop
            End If
            ' The file is closed before the folder is opened, so its contents are complete when
            ' viewed.
            sw.Close()
            Cls_Other_Functions.LocalizedMsgBox("Export Successfully Done.")
            System.Diagnostics.Process.Start(Frm_Main.Export_CSV_Directory)

        Catch ex As Exception
            If sw IsNot Nothing Then sw.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message)
        End Try
    End Sub
End Class
