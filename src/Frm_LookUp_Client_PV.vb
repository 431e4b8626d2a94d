' Lets the user find client payment vouchers, either by an exact payment number or by a date
' range, and send a clicked result to the payment voucher form for printing. The connection built
' on load is shared by every search and is open only while a search runs. A search fills a new
' table and binds it to the grid. A cell click copies the selected row into the voucher form by
' column position, but only when receiver has been set to "PRINT" beforehand.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_LookUp_Client_PV
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    Public receiver As String
    Private Sub Frm_LookUp_Client_PV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection()
        ' The connection string is read by index, so it is whichever appSettings entry comes
        ' first.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)
    End Sub
    Private Sub B_Search_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub T_Receipt_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Payment_Number.KeyPress
        ' Backspace always passes, and any other key is kept only if Char.IsNumber accepts it.
        If (e.KeyChar <> ChrW(Keys.Back)) Then
            If Char.IsNumber(e.KeyChar) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub B_Close_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Works on the first selected row and ignores a click when that row is the grid's last
        ' row.
        If _
        DG.SelectedRows(0).Index <> (DG.RowCount - 1) Then
            If (RECEIVER = "PRINT") Then
                Frm_Accounts_Client_Payment_Voucher.RECEIVER = "PRINT"
                With DG
                    ' Cells are read at positions 1 to 7 in the order of the query's seven
                    ' columns, so they depend on the grid's column layout.
                    Frm_Accounts_Client_Payment_Voucher.T_Receipt_Number.Text = .Item(1, .SelectedRows(0).Index).Value.ToString
                    ' The "d" format writes the date as a short date in the current culture.
                    Frm_Accounts_Client_Payment_Voucher.DTP_Entry_Date.Text = String.Format("{0:d}", .Item(2, .SelectedRows(0).Index).Value)
                    Frm_Accounts_Client_Payment_Voucher.T_NAME.Text = .Item(3, .SelectedRows(0).Index).Value.ToString
                    Frm_Accounts_Client_Payment_Voucher.T_C_ID.Text = .Item(4, .SelectedRows(0).Index).Value.ToString
                    Frm_Accounts_Client_Payment_Voucher.Mobile = .Item(5, .SelectedRows(0).Index).Value.ToString
                    Frm_Accounts_Client_Payment_Voucher.Address = .Item(6, .SelectedRows(0).Index).Value.ToString
                    Frm_Accounts_Client_Payment_Voucher.T_Account_USD.Text = .Item(7, .SelectedRows(0).Index).Value.ToString
                End With
                Frm_Accounts_Client_Payment_Voucher.Show()
                Me.Close()
            End If
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' A non-empty payment number takes priority, and the date range is used only when the box
        ' is empty.
        If T_Payment_Number.Text <> "" Then
            sql = "select distinct(Receipt_number) as [PAYMENT#],Value_date as [DATE], C.NAME,C.ID, c.mobile,c.address,c.Account_Balance " &
                " from Client_PV_Details p, Clients C" &
                " where  P.c_iD=C.ID AND Receipt_Number = @Receipt_Number"
        Else
            sql = "select distinct(Receipt_number) as [PAYMENT#],Value_date as [DATE], C.NAME,C.ID, c.mobile,c.address,c.Account_Balance" &
                " from Client_PV_Details p, Clients C" &
                 " where P.c_iD=C.ID AND value_date between @From_Date and @To_Date"
        End If

        cmd = New SqlCommand(sql, con)
        If T_Payment_Number.Text <> "" Then
            cmd.Parameters.AddWithValue("@Receipt_Number", T_Payment_Number.Text)
        Else
            ' Only the date parts of the pickers are passed, and BETWEEN includes both ends.
            cmd.Parameters.AddWithValue("@From_Date", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To_Date", DTP_To.Value.Date)
        End If
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        ' Fill keeps an already open connection open, so the Finally block is what closes it, even
        ' when the query fails.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        ' Columns are hidden by position after binding, so this relies on the same column layout
        ' as the click handler.
        DG.Columns(4).Visible = False
        DG.Columns(5).Visible = False
        DG.Columns(6).Visible = False
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub
End Class
