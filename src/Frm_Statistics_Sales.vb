' Builds three statistics reports for a chosen date range: monthly sales net of returns, the top
' clients by sales and by returns, and monthly Polish order totals. Each report method follows the
' same path. It runs an aggregate query into the DG_Temp grid, empties a Z_ staging table, and
' copies the grid rows into that table one insert at a time. It then reads the table back into
' DataSet1 and binds it to a Crystal report viewer. All methods share one connection, which the
' form's Load handler must create first, and B_Search runs them in a fixed order.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Statistics_Sales
    ''' <summary>
    ''' These fields are shared by every method: each method overwrites sql, cmd and adp, and opens
    ''' and closes the one connection around each statement.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Statistics_Sales_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlConnection
        ' Uses the first appSettings entry as the connection string; the statistics methods fail
        ' if Load has not run first.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)


    End Sub
    Sub Sales_Stats()
        ' Sales rows come out positive and return rows negative, so the same month name can appear
        ' twice, once per source. Grouping by month name alone merges the same month of different
        ' years.
        sql = "select round(sum(total),2) ,  DATENAME(month,sc.O_Date) 'Month Name'  from Order_Main SC where  " & _
              " sc.O_Date between @From and @To" & _
              " group by DATENAME(month,sc.O_Date) " & _
              " Union All " & _
              " select round(sum(Total),2)*(-1),  DATENAME(month,Orr.Entry_Date) " & _
              " from Order_Return orr " & _
              " where  " & _
              " orr.Entry_Date between @From and @To" & _
              " group by DATENAME(month,orr.Entry_Date) "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        ' Stretches the To date to 23:59:59, so orders stamped later on the last chosen day still
        ' fall inside BETWEEN.
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim t2 As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(t2)
        con.Close()

        ' The grid holds the query result and is the row source for the copy loop below.
        DG_Temp.DataSource = t2

        ' Emptying the staging table keeps rows from an earlier search out of this report.
        sql = " delete Z_stats_Sales"

        cmd = New SqlCommand(sql, con)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        Try


            ' The loop copies rows 0 through RowCount - 2: with RowCount 4 it inserts rows 0, 1
            ' and 2, and a RowCount of 1 skips inserting altogether.
            If DG_Temp.RowCount <> 1 Then
                Dim i As Integer
                i = 0
                Do
                    sql = "insert into Z_stats_Sales" & _
                        " ( Total,Month) values " & _
                        "(@Total,@Month)"

                    cmd = New SqlCommand(sql, con)
                    ' Both values are passed as text, so the server converts them to the column
                    ' types.
                    cmd.Parameters.AddWithValue("@Total", DG_Temp.Item(0, i).Value.ToString)
                    cmd.Parameters.AddWithValue("@Month", DG_Temp.Item(1, i).Value.ToString)

                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    i = i + 1
                Loop Until i = DG_Temp.RowCount - 1

            End If
        Catch ex As Exception
            ' On a failed insert, this closes the connection, shows the error and returns before
            ' the report is built.
            con.Close()
            MessageBox.Show(ex.Message)
            Return
        End Try

        Dim cr As CR_Stats_Sales = New CR_Stats_Sales
        Dim da As New SqlDataAdapter()
        Dim sqlda As New SqlDataAdapter

        da.SelectCommand = New SqlCommand()
        da.SelectCommand.Connection = con
        da.SelectCommand.CommandText = "select * from Z_Stats_Sales "

        Dim ds As New DataSet1
        ' The table name given to Fill must match the table the report and DataView read from
        ' DataSet1.
        da.Fill(ds, "Z_Stats_Sales")
        Dim mc As DataView = New DataView(ds.Tables("Z_Stats_Sales"))
        cr.SetDataSource(mc)
        CrystalReportViewer1.ReportSource = cr
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()


    End Sub
    Sub Top_10_Clients()
        ' Takes the ten largest clients by sales and, separately, the ten largest by returns
        ' (negated), so up to twenty rows result and one client can appear twice.
        sql = "select * from (select top 10 round(sum(total),2) 'Total',  C.Name  from Order_Main SC, Clients C" & _
              " where sc.C_ID=C.ID and  sc.O_Date between @From and @To" & _
              " group by C.Name order by sum(total) desc) S" & _
              " Union All " & _
              " select * from (select top 10 round(sum(Total),2)*(-1) 'Total',  C.Name" & _
              " from Order_Return orr , Clients C " & _
              " where  orr.C_ID=C.ID and " & _
              " orr.Entry_Date between @From and @To" & _
              " group by C.Name order by sum(Total) desc) R"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim t2 As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(t2)
        con.Close()

        DG_Temp.DataSource = t2

        sql = " delete Z_Stats_Top_Clients"

        cmd = New SqlCommand(sql, con)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        ' With no Try here, an insert error propagates to B_Search, whose handler closes the
        ' connection.
        If DG_Temp.RowCount <> 1 Then
            Dim i As Integer
            i = 0
            Do
                sql = "insert into Z_Stats_Top_Clients" & _
                    " ( Total,Client) values " & _
                    "(@Total,@Client)"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Total", DG_Temp.Item(0, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Client", DG_Temp.Item(1, i).Value.ToString)

                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                i = i + 1
            Loop Until i = DG_Temp.RowCount - 1

        End If

        Dim cr As CR_Stats_Top_Clients = New CR_Stats_Top_Clients
        Dim da As New SqlDataAdapter()

        da.SelectCommand = New SqlCommand()
        da.SelectCommand.Connection = con
        da.SelectCommand.CommandText = "select * from Z_Stats_Top_Clients "

        Dim ds As New DataSet1
        da.Fill(ds, "Z_Stats_Top_Clients")
        Dim mc As DataView = New DataView(ds.Tables("Z_Stats_Top_Clients"))
        cr.SetDataSource(mc)
        CrystalReportViewer2.ReportSource = cr
        CrystalReportViewer2.Refresh()
        CrystalReportViewer2.RefreshReport()


    End Sub
    Sub Polish_Stats()
        ' Each detail line's price is reduced by the order's discount percent; a total_price of
        ' 200 with discount 10 gives 200 - 200*0.01*10 = 180. Lines whose delete_flag is not '0'
        ' are left out.
        sql = "select round(SUM((od.total_price - (od.total_price * 0.01* o.discount))),2) ,  DATENAME(month,o.Entry_Date) 'Month Name' " & _
              " from Polish_Orders O , Polish_Order_Details OD" & _
              " where OD.O_ID=o.O_ID  and O.entry_date between @From and @To  " & _
              " and od.delete_flag='0'" & _
              " group by DATENAME(month,o.Entry_Date) "


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim t2 As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(t2)
        con.Close()

        DG_Temp.DataSource = t2

        ' Reuses the same staging table as Sales_Stats, so it replaces the sales rows. That sales
        ' report has already been loaded into its own DataSet by then.
        sql = " delete Z_stats_Sales"

        cmd = New SqlCommand(sql, con)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        Try


            If DG_Temp.RowCount <> 1 Then
                Dim i As Integer
                i = 0
                Do
                    sql = "insert into Z_stats_Sales" & _
                        " ( Total,Month) values " & _
                        "(@Total,@Month)"

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Total", DG_Temp.Item(0, i).Value.ToString)
                    cmd.Parameters.AddWithValue("@Month", DG_Temp.Item(1, i).Value.ToString)

                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    i = i + 1
                Loop Until i = DG_Temp.RowCount - 1

            End If
        Catch ex As Exception
            con.Close()
            MessageBox.Show(ex.Message)
            Return
        End Try

        Dim cr As CR_Stats_Polish = New CR_Stats_Polish
        Dim da As New SqlDataAdapter()
        Dim sqlda As New SqlDataAdapter

        da.SelectCommand = New SqlCommand()
        da.SelectCommand.Connection = con
        da.SelectCommand.CommandText = "select * from Z_Stats_Sales "

        Dim ds As New DataSet1
        da.Fill(ds, "Z_Stats_Sales")
        Dim mc As DataView = New DataView(ds.Tables("Z_Stats_Sales"))
        cr.SetDataSource(mc)
        CrystalReportViewer3.ReportSource = cr
        CrystalReportViewer3.Refresh()
        CrystalReportViewer3.RefreshReport()

    End Sub

    ''' <summary>
    ''' Runs the reports in this order because Polish_Stats overwrites the table Sales_Stats filled.
    ''' A Sales_Stats failure is ignored, a Top_10_Clients failure only closes the connection, and
    ''' Polish_Stats errors outside its own Try reach the caller.
    ''' </summary>
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        Try
            Call Sales_Stats()
        Catch
        End Try
        Try
            Call Top_10_Clients()
        Catch
            con.Close()
        End Try

        Call Polish_Stats()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closes the form without other cleanup.
        Me.Close()
    End Sub
End Class
