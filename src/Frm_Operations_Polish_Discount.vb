' Lists a client's undiscounted orders in a date range and applies the client's percentage
' discount to one chosen order. When the form loads, it sets up the connection and the default
' date range, then calls B_Load_Click to fill the grid. A click on an order computes the discount
' and records it in Polish_Discount_Promotion inside a transaction. It then updates the client
' balance, adds a statement line, flags the order and reloads the grid. The shared fields sql,
' con, cmd and adp are reused by every step, and the connection is opened and closed around each
' command.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Operations_Polish_Discount
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter


    ''' <summary>
    ''' The caller sets C_ID, and every query filters on it; if it is Nothing, an empty string is
    ''' sent. Mobile and Address are passed on to the receipt voucher form, and the remaining fields
    ''' hold the values of the discount being applied.
    ''' </summary>
    Public C_ID As String
    Public O_ID As String
    Public Total As String
    Public Applied_Discount As String
    Public Balance_Before As String
    Public Balance_After As String
    Public D_ID As String
    Public Entry_Date As String
    Public Mobile As String
    Public Address As String
    Public MOF As String

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Close()
    End Sub

    Private Sub Frm_Operation_Discount_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language) 'SwitchLanguage

        ControlCustomizer.LayoutConfigFromMain(Me)

        con = New SqlConnection
        ' The connection string is the first entry in appSettings.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' When date range access is "OFF", the user can neither change the range nor reload, so
        ' the default window stays in force.
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
            B_Load.Enabled = False
        End If
        ' The default window starts five days before today and ends at whatever DTP_TO already
        ' shows.
        DTP_From.Text = Today.AddDays(-5)
        B_Load_Click(Nothing, Nothing)
    End Sub

    Private Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click
        ' Returns the client's orders in the range whose discount is '0' and whose total is above
        ' 10, oldest order number first.
        sql = " select  O_ID as [Order#],Entry_Date as [DATE],Subtotal,o.Discount,Total,Promotion " &
            "from Clients c, Polish_Orders O " &
            "where  C.ID = o.C_ID and entry_date between @From and @To  and o.discount='0' and total >10 and C_ID=@C_ID  order by O_ID Asc "
        cmd = New SqlCommand(sql, con)
        ' Appending midnight to From and 11:59:59 PM to To makes the range cover both end days in
        ' full.
        cmd.Parameters.AddWithValue("@From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@To", DTP_TO.Text & " 11:59:59 PM")
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt


        ' Column 6 is treated as the Promotion flag: it is hidden here, used for row colours and
        ' checked on click.
        DG.Columns(6).Visible = False

        Try
            Dim i As Integer = 0
            ' Rows whose flag is "1" are shown white on red and the others black on white; the
            ' loop stops one row before DG.Rows.Count.
            Do
                If DG.Item(6, i).Value.ToString.Trim = "1" Then
                    DG.Rows(i).DefaultCellStyle.BackColor = Color.Red
                    DG.Rows(i).DefaultCellStyle.ForeColor = Color.White
                Else
                    DG.Rows(i).DefaultCellStyle.BackColor = Color.White
                    DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                End If
                i = i + 1
            Loop Until i = DG.Rows.Count - 1

        Catch

        End Try

        DG.Rows(0).Selected = False


    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

        ' A click while the last grid row is selected does nothing.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then Exit Sub
        Dim pp As String = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString.Trim
        If pp = "1" Then
            Cls_Other_Functions.LocalizedMsgBox("Client Already got a discount on this Order", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Discount.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("This Client has no discount!, Update Client Details then try again.", MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If
        O_ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
        Total = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
        ' T_Discount is a percentage, so a Total of 200 at 5 gives 200 * 0.01 * 5 = 10. With a
        ' balance of 50, Balance_After is then 40.
        Applied_Discount = Total * 0.01 * T_Discount.Text
        Balance_Before = T_Account_Balance.Text
        Balance_After = Balance_Before - Applied_Discount
        Entry_Date = Now
        '======================= INSERT D_ID ============================
        sql = " select max(D_ID) FROM Polish_Discount_Promotion with (updlock, holdlock) "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Dim tr As SqlTransaction = con.BeginTransaction()
        cmd.Transaction = tr
        Try
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        DG_Temp.DataSource = dt
        D_ID = DG_Temp.Item(0, 0).Value.ToString
        ' An empty max means no rows yet, so numbering starts at 1; otherwise a max of 41 gives
        ' 42.
        If D_ID = "" Then
            D_ID = "1"
        Else
            D_ID = CInt(D_ID) + 1
        End If

        sql = "Insert into Polish_Discount_Promotion (D_ID,Entry_Date,C_ID,Amount,Balance_Before,Balance_After,O_ID,Total_Amount) Values (@D_ID,@Entry_Date,@C_ID,@Amount,@Balance_Before,@Balance_After,@O_ID,@Total_Amount)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@D_ID", D_ID)
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        cmd.Parameters.AddWithValue("@Amount", Applied_Discount)
        cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
        cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
        cmd.Parameters.AddWithValue("@O_ID", O_ID)
        cmd.Parameters.AddWithValue("@Total_Amount", Total)
        cmd.Transaction = tr
        cmd.ExecuteNonQuery()
        tr.Commit()
        Catch
            tr.Rollback()
            con.Close()
            Throw
        End Try
        con.Close()

        ' This and the following steps run outside the transaction, each on its own open and close
        ' of the connection.
        sql = "Update Clients set Last_Transaction_Date=@Last_Transaction_Date,account_balance= @Balance_After where id= @C_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Last_Transaction_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The statement line credits the discount with Debit '0' and Priority '6', and R_ID ties
        ' it to the promotion row's D_ID.
        sql = " Insert Into Client_Statement (Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Discount Promotion',@C_ID,@R_ID,'6')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
        cmd.Parameters.AddWithValue("@Credit", Applied_Discount)
        cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
        cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        cmd.Parameters.AddWithValue("@R_ID", D_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The list query does not filter on Promotion, so after the reload this order still
        ' appears, now red, and a second click on it is refused.
        sql = "Update Polish_Orders set Promotion= '1' where O_id= @O_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@O_ID", O_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The balance is read back from the database instead of being taken from the computed
        ' Balance_After.
        sql = " select account_Balance FROM Clients where id= @C_ID "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp.DataSource = dt2
        T_Account_Balance.Text = DG_Temp.Item(0, 0).Value.ToString

        B_Load_Click(Nothing, Nothing)

    End Sub

    Private Sub B_Receipt_Voucher_Click(sender As Object, e As EventArgs) Handles B_Receipt_Voucher.Click
        ' Passes the client's ID, name, balance, mobile and address to the voucher form's default
        ' instance with RECEIVER "NEW", shows it, then closes this form.
        Frm_Accounts_Client_Receipt_Voucher.T_C_ID.Text = C_ID
        Frm_Accounts_Client_Receipt_Voucher.T_Client_NAME.Text = T_Client.Text
        Frm_Accounts_Client_Receipt_Voucher.T_Account_USD.Text = T_Account_Balance.Text
        Frm_Accounts_Client_Receipt_Voucher.Mobile = Mobile
        Frm_Accounts_Client_Receipt_Voucher.Address = Address
        Frm_Accounts_Client_Receipt_Voucher.RECEIVER = "NEW"
        Frm_Accounts_Client_Receipt_Voucher.Show()
        Close()
    End Sub
End Class
