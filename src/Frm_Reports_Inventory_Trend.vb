' Charts and lists Inventory_Snapshot rows whose Entry_Date falls between two date pickers. Load
' builds the connection from the first appSettings entry. Each chart button empties Chart_Gold,
' runs a grouped query that averages Total_Gold per month, year or week, fills a DataTable and
' binds it as one "Gold" series. Button2 binds the raw rows to the grid DG instead. All handlers
' share the class-level sql, cmd, adp and con fields, so Load must run first, and each handler
' opens and closes con itself.
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting

Public Class Frm_Reports_Inventory_Trend
    Dim sql As String
    Dim con, Con2 As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    Public C_ID, CT_ID, SC_ID, S_ID As String
    Dim Total_Qty, Total_Gold, Total_Ct As String

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Try
            ' Series is emptied so the fixed name "Gold" can be added again below, since a chart
            ' rejects two series with the same name. The Try/Catch discards any exception raised
            ' because the collection changes during the loop.
            For Each series In Chart_Gold.Series
                Chart_Gold.Series.Clear()
            Next
        Catch ex As Exception

        End Try


        ' SUM/COUNT gives the mean Total_Gold per snapshot in each month; for example, snapshots
        ' of 100 and 140 give 120. The label is year text followed by the month name, which would
        ' sort alphabetically, so ordering by MIN(Entry_Date) keeps the months chronological.
        sql = " select  SUM(Total_Gold) / COUNT(ID)  'Total', DATENAME(yyyy, Entry_Date) + DATENAME(mm, Entry_Date)  'Month'
         FROM     Inventory_Snapshot
            Where Entry_Date between @From and @To 
        Group By DATENAME(yyyy, Entry_Date) + DATENAME(mm, Entry_Date)
Order By MIN(Entry_Date) asc
"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        ' From is cut to midnight, and To becomes one second before the next midnight, so BETWEEN
        ' includes the whole last chosen day.
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Try
            ' The query runs here and again inside Fill, and only Fill's rows reach dt.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            ' Finally closes con even when the query throws, so a later click can call Open again
            ' without failing on an already open connection.
            con.Close()
        End Try


        Chart_Gold.Series.Add("Gold")
        ' These names must match the column aliases in sql exactly. DataBind then reads them from
        ' dt.
        Chart_Gold.Series("Gold").XValueMember = "Month"
        Chart_Gold.Series("Gold").YValueMembers = "Total"
        Chart_Gold.Series("Gold").IsValueShownAsLabel = True
        Chart_Gold.Series("Gold").Color = Color.Firebrick
        Chart_Gold.DataSource = dt
        Chart_Gold.DataBind()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Close()
    End Sub

    'by year
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            For Each series In Chart_Gold.Series
                Chart_Gold.Series.Clear()
            Next
        Catch ex As Exception

        End Try


        ' DATENAME(yyyy) returns four-digit year text, so sorting the text ascending matches
        ' chronological order.
        sql = " select  SUM(Total_Gold) / COUNT(ID)  'Total', DATENAME(yyyy, Entry_Date)  'Year'
         FROM     Inventory_Snapshot
            Where Entry_Date between @From and @To 
        Group By DATENAME(yyyy, Entry_Date) 
Order By DATENAME(yyyy, Entry_Date)  asc
"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try


        Chart_Gold.Series.Add("Gold")
        Chart_Gold.Series("Gold").XValueMember = "Year"
        Chart_Gold.Series("Gold").YValueMembers = "Total"
        Chart_Gold.Series("Gold").IsValueShownAsLabel = True
        Chart_Gold.Series("Gold").Color = Color.Firebrick
        Chart_Gold.DataSource = dt
        Chart_Gold.DataBind()
    End Sub

    'By Week
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            For Each series In Chart_Gold.Series
                Chart_Gold.Series.Clear()
            Next
        Catch ex As Exception

        End Try


        ' DATENAME(ww) returns the week number without padding, so week 5 and week 12 would sort
        ' wrong as text. Ordering by MIN(Entry_Date) avoids that.
        sql = " select  SUM(Total_Gold) / COUNT(ID)  'Total', DATENAME(yyyy, Entry_Date) + DATENAME(ww, Entry_Date)  'Week'
         FROM     Inventory_Snapshot
            Where Entry_Date between @From and @To 
        Group By DATENAME(yyyy, Entry_Date) + DATENAME(ww, Entry_Date)
Order By MIN(Entry_Date) asc
"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try


        Chart_Gold.Series.Add("Gold")
        ' Only the weekly view sets SplineArea and hides point labels; the monthly and yearly
        ' series keep the default chart type.
        Chart_Gold.Series("Gold").ChartType = DataVisualization.Charting.SeriesChartType.SplineArea
        Chart_Gold.Series("Gold").XValueMember = "Week"
        Chart_Gold.Series("Gold").YValueMembers = "Total"
        Chart_Gold.Series("Gold").IsValueShownAsLabel = False
        Chart_Gold.Series("Gold").Color = Color.Firebrick
        Chart_Gold.DataSource = dt
        Chart_Gold.DataBind()
    End Sub

    ''' <summary>
    ''' Lists raw snapshots with the newest ID first and leaves the chart untouched. Funds is
    ''' renamed so the grid shows a readable header.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        sql = " Select Entry_Date, Total_Gold,Gold_Weight_Piece, Gold_Weight_Bulk, Gold_PO, Diamond_PO,
                Funds as [Total Gold in Funds], Gems_Certified,Gems_Certified_Value, Gems_Loose,Gems_Loose_Value, 
                Clients_Money, Clients_Gold, Supplier_Gold, Supplier_Money, Expenses_Money
            FROM     Inventory_Snapshot
            Where Entry_Date between @From and @To
            ORDER BY ID DESC"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        DG.DataSource = dt

    End Sub


    Private Sub Frm_Reports_Inventory_Trend_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is taken by position, so reordering appSettings keys changes which
        ' database is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)

        ' Row_Template_Height comes from the main form and is converted with CInt before being
        ' applied to grid rows.
        DG.RowTemplate.Height = CInt(Frm_Main.Row_Template_Height)

    End Sub
End Class
