' Looks up records from Other_Accounts by name or mobile text and shows them in the grid, with a
' running balance total. The total is optionally limited to positive balances. For printing, it
' copies the grid rows and the total into the Z_Clients table, then opens the print form. The sql
' field is set by the search button before load_grid reads it.
Imports System.Data.SqlClient
Public Class Frm_Reports_Other_Accounts
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer

    Private Sub Reports_Other_Accounts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first appSettings entry, by position rather than by key.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)

        ' A new search button click must fill the grid before printing is enabled.
        check_DG()
    End Sub

    Private Sub CB_QTY_Greater_Zero_CheckedChanged(sender As Object, e As EventArgs) Handles CB_QTY_Greater_Zero.CheckedChanged
        ' The two boxes act as a pair, so exactly one stays checked. Setting the other box to the
        ' value it already holds raises no further CheckedChanged, so the handlers do not loop.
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

    Private Sub Frm_Reports_Clients_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Character code 39 is the apostrophe, which is swallowed here and in the lookup box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Sub check_DG()
        ' Printing is disabled when the grid reports exactly one row and enabled for any other
        ' count.
        If DG.RowCount = 1 Then
            B_Print_Report.Enabled = False
        Else
            B_Print_Report.Enabled = True
        End If
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs)

    End Sub
    Sub load_grid()
        cmd = New SqlCommand(sql, con)
        ' The lookup text is sent as a parameter, and the queries wrap it in wildcards for a
        ' contains match.
        cmd.Parameters.AddWithValue("@LookUp", T_LookUp.Text)
        adp = New SqlDataAdapter(cmd)
        Dim tbl As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl)
        Finally
            con.Close()
        End Try
        DG.DataSource = tbl

        With DG
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG1"
        End With

        T_Total.Text = "0"

        ' The Do loop runs its body before testing, so an empty grid throws at Rows.Item(0). The
        ' empty Catch then leaves the total at "0". A null balance cell also ends the summing
        ' early.
        Try
            Dim i As Integer = 0
            Do
                DG.Rows.Item(i).DefaultCellStyle.BackColor = Color.White
                DG.Rows.Item(i).Height = 29
                DG.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Black
                ' Column 2 is the Balance alias. With balances 100 and 50.5, the text goes from
                ' "0" to "100" to "150.5".
                T_Total.Text = CDbl(T_Total.Text) + CDbl(DG.Item(2, i).Value.ToString)
                i += 1
            Loop Until i = DG.Rows.Count
        Catch
        End Try
        ' The "Standard" named format is applied only after summing, because CDbl rereads the text
        ' on each pass.
        T_Total.Text = Format(T_Total.Text, "Standard")
    End Sub
    Private Sub T_LookUp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_LookUp.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub B_Print_Report_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Both queries use the same columns and order. The unchecked branch adds account_balance >
        ' 0.
        If CB_Qty_All.Checked = True Then
            sql = " select  id as [Account ID],Name as [NAME],account_balance as [Balance],mobile,email,address,Active_Date,MOF,REMARKS from Other_Accounts where (Name like N'%' + @LookUp + N'%'  or Mobile like  N'%' + @LookUp + N'%') and delete_flag='0' order by Name asc "

        Else
            sql = " select  id as [Account ID],Name as [NAME],account_balance as [Balance],mobile,email,address,Active_Date,MOF,REMARKS from Other_Accounts  where (Name like N'%' + @LookUp + N'%' or Mobile like  N'%' + @LookUp + N'%') and (account_balance >0 )  and delete_flag='0' order by Name asc"
        End If
        load_grid()
        check_DG()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_Print_Report.Click
        ' Z_Clients is emptied first, so the print form only sees this run's rows.
        sql = " delete Z_Clients"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' One insert is made per grid row, opening and closing the connection each time. The loop
        ' stops when i reaches Rows.Count - 1.
        Dim i As Int16 = 0
        Do
            sql = "insert into Z_Clients (Client_ID,Name,account_balance,mobile,email,address,Active_Date,total,Total_Gold) values (@Client_ID,@Name,@account_balance,@mobile,@email,@address,@Active_Date,@total,@Total_Gold)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Client_ID", DG.Item(0, i).Value.ToString)
            cmd.Parameters.AddWithValue("@Name", DG.Item(1, i).Value.ToString)
            cmd.Parameters.AddWithValue("@account_balance", DG.Item(2, i).Value.ToString)
            cmd.Parameters.AddWithValue("@mobile", DG.Item(3, i).Value.ToString)
            cmd.Parameters.AddWithValue("@email", DG.Item(4, i).Value.ToString)
            cmd.Parameters.AddWithValue("@address", DG.Item(5, i).Value.ToString)
            cmd.Parameters.AddWithValue("@Active_Date", DG.Item(6, i).Value.ToString)
            ' Column 7 is the MOF column from the search query, stored as total.
            cmd.Parameters.AddWithValue("@total", DG.Item(7, i).Value.ToString)
            ' Every inserted row carries the same grid-wide total from T_Total.
            cmd.Parameters.AddWithValue("@Total_Gold", T_Total.Text)
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            i += 1
        Loop Until i = DG.Rows.Count - 1
        Frm_Print_Other_Accounts.Show()
    End Sub
End Class
