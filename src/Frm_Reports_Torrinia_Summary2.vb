' Fills a summary form with weight totals read from Production_Transactions for one date range.
' The load handler applies language and layout settings and creates one SqlConnection from the
' first application setting. The button handler then reuses that connection, opening and closing
' it around each of sixteen queries. Each query sums scaled weights and writes the rounded total
' to its own textbox: either Loss_Value matched by Loss_Type, or IN minus OUT (or IN alone where
' OUT is zero) for suppliers whose name matches a filter textbox. The last three department totals
' subtract box textboxes filled earlier in the same click, so the order of the query blocks
' matters.
Imports System.Data.SqlClient

''' <summary>
''' Keeps one connection, command, adapter and SQL string as fields that every query block in
''' Button1_Click overwrites in turn. Each block must therefore finish reading its own result before
''' the next block reassigns them.
''' </summary>
Public Class Frm_Reports_Torrinia_Summary2
    ''' <summary>
    ''' Holds only the text of the most recent query. The parameters live on cmd, which is rebuilt
    ''' for every block.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Creates con, which Button1_Click needs. The handler only sets the connection string and
    ''' never opens it, so each query block opens and closes the connection itself.
    ''' </summary>
    Private Sub Frm_Reports_Torrinia_Summary2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Get(0) takes the first appSettings entry by position, not by key. Adding an entry ahead
        ' of it in the config file would change which connection string is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Recomputes every total from scratch. Each target textbox is cleared just before its query
    ''' and stays empty when that query's SUM comes back NULL, so a figure from an earlier click is
    ''' not left standing.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' SqlConnection.Open throws on a connection that is already open, so a connection left
        ' open by an earlier click that failed midway is closed before the first Open below.
        If con.State <> ConnectionState.Closed Then con.Close()
        T_Wara2_Ezez.Clear()
        ' Every weight is scaled by 995/750 before summing, e.g. a Loss_Value of 7.5 becomes 7.5 *
        ' 995 / 750 = 9.95. The range runs from the start of the From day to 23:59:59 on the To
        ' day. The dates are passed as date parameters, so no date text is parsed by SQL Server.
        sql = " Select Sum(Loss_Value *995/750) From Production_Transactions
                Where Entry_Date between @From
                            And @To and Delete_Flag='0' 
                and Loss_Type Like '%' + @Filter + '%'"
        cmd = New SqlCommand(sql, con)
        ' LIKE '%' + @Filter + '%' turns the filter into a substring match. An empty textbox
        ' matches every non-null Loss_Type, and % or _ typed into it act as wildcards rather than
        ' literal characters.
        cmd.Parameters.AddWithValue("@Filter", T_Filter_Hoover.Text)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_To.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim Dt As New DataTable
        ' Fill leaves the connection in the state it finds it, so because con is opened here, only
        ' the explicit Close after Fill returns it to closed before the next block opens it again.
        con.Open()
        ' ExecuteNonQuery executes the SELECT and discards its rows. The value shown comes from
        ' Fill on the next line, which runs the same command again.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt)
        con.Close()
        ' An aggregate with no GROUP BY returns exactly one row. When no transaction matches, SUM
        ' yields NULL, which arrives as DBNull whose ToString is empty, so the textbox stays blank
        ' instead of showing 0.
        If Dt.Rows.Count > 0 And Dt.Rows(0).ItemArray(0).ToString <> "" Then
            ' Rounds to two places, so a sum of 9.9567 shows as 9.96. For a decimal sum,
            ' Math.Round sends a midpoint to the even digit, e.g. 1.125 becomes 1.12. The result
            ' is converted to text implicitly on assignment.
            T_Wara2_Ezez.Text = Math.Round(Dt.Rows(0).ItemArray(0), 2)
        End If
        '==================================================================================
        '==========================sedeker================++++++++++++++--------------
        T_Sedeker_Boxes.Clear()
        ' Gives a net figure per row of IN minus OUT, each scaled. A row with IN 15 and OUT 7.5
        ' adds 19.9 - 9.95 = 9.95, and rows with OUT above IN pull the total down, possibly below
        ' zero. IN is bracketed because it is a reserved word in T-SQL.
        sql = " Select Sum([IN] *995/750 - OUT *995/750 ) 
            From Production_Transactions
                Where 1=1
                and Delete_Flag='0' and Entry_Date between @From 
                    And @To 
                    and S_ID in (Select ID from Suppliers where name like '%' + @Filter + '%'  and delete_Flag='0' )"
        cmd = New SqlCommand(sql, con)
        ' The subquery picks suppliers by name substring among those whose delete_Flag is '0'. A
        ' filter matching several suppliers sums all of them, and an empty filter takes in every
        ' supplier not flagged deleted.
        cmd.Parameters.AddWithValue("@Filter", T_Filter_Sedeker.Text)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_To.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim Dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt2)
        con.Close()
        If Dt2.Rows.Count > 0 And Dt2.Rows(0).ItemArray(0).ToString <> "" Then
            T_Sedeker_Boxes.Text = Math.Round(Dt2.Rows(0).ItemArray(0), 2)
        End If
        '-------------------------------------------------------------------------------------------------------------------------------------
        '==========================Setting Box================++++++++++++++--------------
        T_Setting_Box.Clear()
        ' Counts only rows whose OUT equals 0 and sums their IN alone. Rows with a NULL OUT are
        ' left out too, because NULL = 0 is not true in SQL.
        sql = " Select Sum([IN] *995/750) 
            From Production_Transactions
                Where 1=1 and Out=0
                and Delete_Flag='0' and Entry_Date between @From 
                    And @To 
                    and S_ID in (Select ID from Suppliers where name like '%' + @Filter + '%' 
                    and delete_Flag='0'  )"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Filter", T_Filter_Setting.Text)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_To.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim Dt3 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt3)
        con.Close()
        If Dt3.Rows.Count > 0 And Dt3.Rows(0).ItemArray(0).ToString <> "" Then
            T_Setting_Box.Text = Math.Round(Dt3.Rows(0).ItemArray(0), 2)
        End If
        '-------------------------------------------------------------------------------------------------------------------------------------
        '==========================T_Filter_Polish_Box================++++++++++++++--------------
        T_Polish_Box.Clear()
        ' Uses the same SQL as the Setting Box query, differing only in the filter textbox. The
        ' value written to T_Polish_Box is read again by the Polish New block further down.
        sql = " Select Sum([IN] *995/750) 
            From Production_Transactions
                Where 1=1 and Out=0
                and Delete_Flag='0' and Entry_Date between @From 
                    And @To 
                    and S_ID in (Select ID from Suppliers where name like '%' + @Filter + '%' 
                    and delete_Flag='0'  )"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Filter", T_Filter_Polish_Box.Text)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_To.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim Dt4 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt4)
        con.Close()
        If Dt4.Rows.Count > 0 And Dt4.Rows(0).ItemArray(0).ToString <> "" Then
            T_Polish_Box.Text = Math.Round(Dt4.Rows(0).ItemArray(0), 2)
        End If
        '-------------------------------------------------------------------------------------------------------------------------------------
        '==========================T_Filter_Enamel_Box================++++++++++++++--------------
        T_Enamel_Box.Clear()
        ' T_Enamel_Box itself is not read again. The later T_Polish_With_Enamel block reuses this
        ' filter text but subtracts T_Polish_Enamel_Box.
        sql = " Select Sum([IN] *995/750) 
            From Production_Transactions
                Where 1=1 and Out=0
                and Delete_Flag='0' and Entry_Date between @From 
                    And @To 
                    and S_ID in (Select ID from Suppliers where name like '%' + @Filter + '%' 
                    and delete_Flag='0'  )"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Filter", T_Filter_Enamel_Box.Text)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_To.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim Dt5 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt5)
        con.Close()
        If Dt5.Rows.Count > 0 And Dt5.Rows(0).ItemArray(0).ToString <> "" Then
            T_Enamel_Box.Text = Math.Round(Dt5.Rows(0).ItemArray(0), 2)
        End If
        '-------------------------------------------------------------------------------------------------------------------------------------
        '==========================T_Filter_Polish_Emay================++++++++++++++--------------
        T_Polish_Enamel_Box.Clear()
        ' Its result in T_Polish_Enamel_Box is what the T_Polish_With_Enamel block subtracts, even
        ' though that block queries with T_Filter_Enamel_Box rather than this filter.
        sql = " Select Sum([IN] *995/750) 
            From Production_Transactions
                Where 1=1 and Out=0
                and Delete_Flag='0' and Entry_Date between @From 
                    And @To 
                    and S_ID in (Select ID from Suppliers where name like '%' + @Filter + '%' 
                    and delete_Flag='0'  )"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Filter", T_Filter_Polish_Emay.Text)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_To.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim Dt11 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt11)
        con.Close()
        If Dt11.Rows.Count > 0 And Dt11.Rows(0).ItemArray(0).ToString <> "" Then
            T_Polish_Enamel_Box.Text = Math.Round(Dt11.Rows(0).ItemArray(0), 2)
        End If
        '-------------------------------------------------------------------------------------------------------------------------------------
        '==========================Laser Box================++++++++++++++--------------
        T_Laser_Box.Clear()
        ' From here through the casting block, each query is the same net IN minus OUT sum as the
        ' Sedeker block. Only the filter textbox that supplies @Filter differs.
        sql = " Select Sum([IN] *995/750 - OUT *995/750 ) 
            From Production_Transactions
                Where 1=1
                and Delete_Flag='0' and Entry_Date between @From 
                    And @To 
                    and S_ID in (Select ID from Suppliers where name like '%' + @Filter + '%' 
                    and delete_Flag='0'  )"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Filter", T_Filter_Laser_Box.Text)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_To.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim Dt6 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt6)
        con.Close()
        If Dt6.Rows.Count > 0 And Dt6.Rows(0).ItemArray(0).ToString <> "" Then
            T_Laser_Box.Text = Math.Round(Dt6.Rows(0).ItemArray(0), 2)
        End If
        '-------------------------------------------------------------------------------------------------------------------------------------
        '==========================Management Box================++++++++++++++--------------
        T_Management.Clear()
        sql = " Select Sum([IN] *995/750 - OUT *995/750 ) 
            From Production_Transactions
                Where 1=1
                and Delete_Flag='0' and Entry_Date between @From 
                    And @To 
                    and S_ID in (Select ID from Suppliers where name like '%' + @Filter + '%' 
                    and delete_Flag='0'  )"
        cmd = New SqlCommand(sql, con)
        ' Every filter is applied on its own. A supplier whose name matches two filters has its
        ' rows counted in both boxes.
        cmd.Parameters.AddWithValue("@Filter", T_Filter_Management.Text)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_To.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim Dt7 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt7)
        con.Close()
        If Dt7.Rows.Count > 0 And Dt7.Rows(0).ItemArray(0).ToString <> "" Then
            T_Management.Text = Math.Round(Dt7.Rows(0).ItemArray(0), 2)
        End If
        '-------------------------------------------------------------------------------------------------------------------------------------
        '==========================Electro Box================++++++++++++++--------------
        T_Electro.Clear()
        sql = " Select Sum([IN] *995/750 - OUT *995/750 ) 
            From Production_Transactions
                Where 1=1
                and Delete_Flag='0' and Entry_Date between @From 
                    And @To 
                    and S_ID in (Select ID from Suppliers where name like '%' + @Filter + '%' 
                    and delete_Flag='0'  )"
        cmd = New SqlCommand(sql, con)
        ' Electro uses T_Filter_Electro_Polish and the next block uses T_Filter_Electro_New. The
        ' two totals are computed independently of each other.
        cmd.Parameters.AddWithValue("@Filter", T_Filter_Electro_Polish.Text)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_To.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim Dt8 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt8)
        con.Close()
        If Dt8.Rows.Count > 0 And Dt8.Rows(0).ItemArray(0).ToString <> "" Then
            T_Electro.Text = Math.Round(Dt8.Rows(0).ItemArray(0), 2)
        End If
        '-------------------------------------------------------------------------------------------------------------------------------------
        '==========================New Electro Box================++++++++++++++--------------
        T_New_Electro.Clear()
        sql = " Select Sum([IN] *995/750 - OUT *995/750 ) 
            From Production_Transactions
                Where 1=1
                and Delete_Flag='0' and Entry_Date between @From 
                    And @To 
                    and S_ID in (Select ID from Suppliers where name like '%' + @Filter + '%' 
                    and delete_Flag='0'  )"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Filter", T_Filter_Electro_New.Text)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_To.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim Dt9 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt9)
        con.Close()
        If Dt9.Rows.Count > 0 And Dt9.Rows(0).ItemArray(0).ToString <> "" Then
            T_New_Electro.Text = Math.Round(Dt9.Rows(0).ItemArray(0), 2)
        End If
        '-------------------------------------------------------------------------------------------------------------------------------------
        '==========================Bombing Box================++++++++++++++--------------
        T_Bombing.Clear()
        sql = " Select Sum([IN] *995/750 - OUT *995/750 ) 
            From Production_Transactions
                Where 1=1
                and Delete_Flag='0' and Entry_Date between @From 
                    And @To 
                    and S_ID in (Select ID from Suppliers where name like '%' + @Filter + '%' 
                    and delete_Flag='0'  )"
        cmd = New SqlCommand(sql, con)
        ' A blank T_Filter_Bombing matches every supplier not flagged deleted, so this box would
        ' then show the net total of all suppliers for the range.
        cmd.Parameters.AddWithValue("@Filter", T_Filter_Bombing.Text)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_To.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim Dt10 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt10)
        con.Close()
        If Dt10.Rows.Count > 0 And Dt10.Rows(0).ItemArray(0).ToString <> "" Then
            T_Bombing.Text = Math.Round(Dt10.Rows(0).ItemArray(0), 2)
        End If
        '==========================casting Box================++++++++++++++--------------
        T_Casting.Clear()
        sql = " Select Sum([IN] *995/750 - OUT *995/750 ) 
            From Production_Transactions
                Where 1=1
                and Delete_Flag='0' and Entry_Date between @From 
                    And @To 
                    and S_ID in (Select ID from Suppliers where name like '%' + @Filter + '%' 
                    and delete_Flag='0'  )"
        cmd = New SqlCommand(sql, con)
        ' Casting is the last independent total. The three blocks after it subtract values
        ' produced above, so they must stay below the blocks that fill those boxes.
        cmd.Parameters.AddWithValue("@Filter", T_Filter_Casting.Text)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_To.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim Dt12 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt12)
        con.Close()
        If Dt12.Rows.Count > 0 And Dt12.Rows(0).ItemArray(0).ToString <> "" Then
            T_Casting.Text = Math.Round(Dt12.Rows(0).ItemArray(0), 2)
        End If
        '-------------------------------------------------------------------------------------------------------------------------------------
        '==========================polish New================++++++++++++++--------------
        T_Polish.Clear()
        ' CDbl throws on an empty string. A box left blank because its query matched nothing is
        ' therefore set to "0" before it is subtracted below, which also makes the box show 0.
        If T_Polish_Box.Text = "" Then T_Polish_Box.Text = "0"
        ' Nets IN minus OUT for the same Polish filter used by the Polish Box query. The
        ' difference below is the net total minus the scaled IN of that filter's rows with OUT =
        ' 0.
        sql = " Select Sum([IN] *995/750 - OUT *995/750 ) 
            From Production_Transactions
                Where 1=1
                and Delete_Flag='0' and Entry_Date between @From 
                    And @To 
                    and S_ID in (Select ID from Suppliers where name like '%' + @Filter + '%'  and delete_Flag='0'  )"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Filter", T_Filter_Polish_Box.Text)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_To.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim Dt14 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt14)
        con.Close()
        If Dt14.Rows.Count > 0 And Dt14.Rows(0).ItemArray(0).ToString <> "" Then
            ' Both sides are rounded before subtracting. For example, a net sum of 120.456 becomes
            ' 120.46, and with a box text of "30.1" the result is 90.36; the difference itself is
            ' not rounded again. When the net query returns NULL, T_Polish stays blank whatever
            ' the box holds.
            T_Polish.Text = Math.Round(Dt14.Rows(0).ItemArray(0), 2) - Math.Round(CDbl(T_Polish_Box.Text), 2)
        End If
        '---------------------------------------------------------------------------------------------
        T_Polish_With_Enamel.Clear()
        ' Same guard as for T_Polish_Box: an empty T_Polish_Enamel_Box becomes "0" so the CDbl in
        ' the subtraction below does not throw.
        If T_Polish_Enamel_Box.Text = "" Then T_Polish_Enamel_Box.Text = "0"
        sql = " Select Sum([IN] *995/750 - OUT *995/750 ) 
            From Production_Transactions
                Where 1=1
                and Delete_Flag='0' and Entry_Date between @From 
                    And @To 
                    and S_ID in (Select ID from Suppliers where name like '%' + @Filter + '%'  and delete_Flag='0'  )"
        cmd = New SqlCommand(sql, con)
        ' Nets over the T_Filter_Enamel_Box suppliers but subtracts T_Polish_Enamel_Box, which
        ' came from T_Filter_Polish_Emay. The two terms can therefore cover different supplier
        ' sets.
        cmd.Parameters.AddWithValue("@Filter", T_Filter_Enamel_Box.Text)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_To.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim Dt15 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt15)
        con.Close()
        If Dt15.Rows.Count > 0 And Dt15.Rows(0).ItemArray(0).ToString <> "" Then
            T_Polish_With_Enamel.Text = Math.Round(Dt15.Rows(0).ItemArray(0), 2) - Math.Round(CDbl(T_Polish_Enamel_Box.Text), 2)
        End If
        '------------------------------------------------------------------------------------------------------------------------------------
        T_Setting_Brade.Clear()
        ' An empty T_Setting_Box is set to "0" so the subtraction below can convert it with CDbl.
        If T_Setting_Box.Text = "" Then T_Setting_Box.Text = "0"
        sql = " Select Sum([IN] *995/750 - OUT *995/750 ) 
            From Production_Transactions
                Where 1=1
                and Delete_Flag='0' and Entry_Date between @From 
                    And @To 
                    and S_ID in (Select ID from Suppliers where name like '%' + @Filter + '%'  and delete_Flag='0' )"
        cmd = New SqlCommand(sql, con)
        ' Uses the same Setting filter as the Setting Box query, so T_Setting_Brade is the net
        ' total minus the OUT = 0 intake of the same suppliers.
        cmd.Parameters.AddWithValue("@Filter", T_Filter_Setting.Text)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_To.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim Dt16 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt16)
        con.Close()
        If Dt16.Rows.Count > 0 And Dt16.Rows(0).ItemArray(0).ToString <> "" Then
            T_Setting_Brade.Text = Math.Round(Dt16.Rows(0).ItemArray(0), 2) - Math.Round(CDbl(T_Setting_Box.Text), 2)
        End If
        '-------------------------------------------------------Loss Sedeker
        T_Sedeker.Clear()
        ' Runs the same Loss_Value query as the first block, but driven by T_Loss_Sedeker instead
        ' of T_Filter_Hoover. A Loss_Type that matches both filter texts is counted in both
        ' T_Wara2_Ezez and T_Sedeker.
        sql = " Select Sum(Loss_Value *995/750) From Production_Transactions
                Where Entry_Date between @From
                            And @To and Delete_Flag='0' 
                and Loss_Type Like '%' + @Filter + '%'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Filter", T_Loss_Sedeker.Text)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_To.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim Dt13 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt13)
        con.Close()
        ' As in every block, a NULL sum leaves T_Sedeker blank. It is the last box filled, so an
        ' error in any earlier query stops the handler before this value is set.
        If Dt13.Rows.Count > 0 And Dt13.Rows(0).ItemArray(0).ToString <> "" Then
            T_Sedeker.Text = Math.Round(Dt13.Rows(0).ItemArray(0), 2)
        End If
    End Sub

End Class
