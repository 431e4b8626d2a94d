' Looks up receipt payments joined to their client records, optionally filtered by entry date
' range and receipt number, and lists them in a grid. Clicking a row, when receiver is "PRINT",
' copies that row into one of two receipt voucher forms for reprinting, picked by
' Frm_Main.Client995, and closes this form. Load must run before a search because it creates the
' connection the search uses. A search that returns a single receipt row opens it directly through
' the click handler.
Imports System.Data.SqlClient
Imports System.EventArgs
Imports System.Data.OleDb
Imports System.Configuration

Public Class Frm_Lookup_RV
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    ''' <summary>
    ''' Only "PRINT" makes a grid click copy the row and close this form; with any other value a
    ''' click does nothing.
    ''' </summary>
    Public receiver As String

    Private Sub Frm_Lookup_Receipt_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Takes the first appSettings entry by position, so the order of entries in the config
        ' file decides which connection string is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub
    Private Sub T_Receipt_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Receipt_Number.KeyPress
        ' Digits are accepted and every other key except backspace is swallowed, so typing alone
        ' can only put digits in the box.
        If Not e.KeyChar = ChrW(Keys.Back) Then     ' allow backspace
            If Char.IsNumber(e.KeyChar) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub B_Close_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub DG_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' The last grid row never counts as a pick. The method also runs with Nothing arguments
        ' from B_Search_Click, so it relies only on the current selection, never on sender or e.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If

        If receiver = "PRINT" Then
            If Frm_Main.Client995.Trim = "1" Then
                Frm_Accounts_Client_Receipt_Voucher_995.RECEIVER = "PRINT"
                ' Grid indexes run one past the query's column order: 1 is RECEIPT#, 4 is the
                ' client ID and 13 is PostCode. Index 0 is taken by a column ahead of the query's
                ' columns.
                Frm_Accounts_Client_Receipt_Voucher_995.T_Receipt_Number.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                ' The "d" format gives the short date pattern of the current culture.
                Frm_Accounts_Client_Receipt_Voucher_995.DTP_Entry_Date.Text = String.Format("{0:d}", DG.Item(2, DG.SelectedRows(0).Index).Value)
                Frm_Accounts_Client_Receipt_Voucher_995.T_Client_NAME.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher_995.T_C_ID.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher_995.Mobile = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher_995.Address = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher_995.T_Account_USD.Text = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher_995.T_Account_995.Text = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher_995.T_Remarks.Text = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher_995.Email = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher_995.Show()
            Else
                ' This branch does not fill the gold balance (index 8). It adds Town, State and
                ' PostCode to the address and relabels the save button as a reprint.
                Frm_Accounts_Client_Receipt_Voucher.RECEIVER = "PRINT"
                Frm_Accounts_Client_Receipt_Voucher.T_Receipt_Number.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher.DTP_Entry_Date.Text = String.Format("{0:d}", DG.Item(2, DG.SelectedRows(0).Index).Value)
                Frm_Accounts_Client_Receipt_Voucher.T_Client_NAME.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher.T_C_ID.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher.Mobile = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher.Address = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
                ' Each part that is not blank goes on its own line. For example, address "12
                ' Main", town "Leeds", blank state and postcode "LS1" give three lines.
                If DG.Item(11, DG.SelectedRows(0).Index).Value.ToString.Trim <> "" Then Frm_Accounts_Client_Receipt_Voucher.Address &= vbCrLf & DG.Item(11, DG.SelectedRows(0).Index).Value.ToString
                If DG.Item(12, DG.SelectedRows(0).Index).Value.ToString.Trim <> "" Then Frm_Accounts_Client_Receipt_Voucher.Address &= vbCrLf & DG.Item(12, DG.SelectedRows(0).Index).Value.ToString
                If DG.Item(13, DG.SelectedRows(0).Index).Value.ToString.Trim <> "" Then Frm_Accounts_Client_Receipt_Voucher.Address &= vbCrLf & DG.Item(13, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher.T_Account_USD.Text = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher.T_Remarks.Text = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher.Email = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher.B_Save_Close.Text = "RE-PRINT RECEIPT"
                Frm_Accounts_Client_Receipt_Voucher.Show()
            End If

            Me.Close()
        End If
    End Sub
    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub
    Public Sub B_Search_Click(sender As System.Object, e As System.EventArgs) Handles B_Search.Click

        ' DISTINCT covers every selected column, not only Receipt_number. A receipt whose payment
        ' rows differ in remarks therefore shows once per distinct remark. Cancelled payments are
        ' left out. The derived table lets the outer ORDER BY use the RECEIPT# alias.
        sql = $"select temp.* from (select distinct(Receipt_number) as [RECEIPT#],Value_date as [DATE], 
Name as [NAME],C.ID, c.mobile,c.address,c.Account_Balance,C.Account_Balance_Gold,P.Remarks,
C.Email,C.Town,C.State,C.PostCode
                from Client_Payment_Details p, Clients C where  P.c_iD=C.ID  and P.Cancel_Flag is Null "
        If CB_ALL_DATES.Checked = False Then
            ' Filters on Entry_Date, while the DATE column shows Value_date.
            sql &= "  and P.Entry_Date between @From_Date and @To_Date "
        End If
        If Not T_Receipt_Number.Text = "" Then
            sql &= "  And Receipt_Number = @Receipt_Number "
        End If
        sql &= ") temp order by temp.RECEIPT# desc"
        cmd = New SqlCommand(sql, con)
        If CB_ALL_DATES.Checked = False Then
            cmd.Parameters.Add("@From_Date", SqlDbType.DateTime).Value = DTP_From.Value.Date
            ' Extends the end date to 23:59:59 so entries made later on that day are included; a
            ' To date of the 5th reaches 5th 23:59:59.
            cmd.Parameters.Add("@To_Date", SqlDbType.DateTime).Value = DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59))
        End If
        If Not T_Receipt_Number.Text = "" Then
            cmd.Parameters.AddWithValue("@Receipt_Number", T_Receipt_Number.Text)
        End If
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Try
            ' The select runs once here and its result is thrown away; Fill then runs it again.
            ' Because the connection is already open, Fill leaves it open, and the Finally block
            ' closes it.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt

        ' These columns are hidden, not removed, because the click handler still reads them by
        ' index.
        DG.Columns(4).Visible = False
        DG.Columns(5).Visible = False
        DG.Columns(6).Visible = False
        DG.Columns(9).Visible = False
        DG.Columns(10).Visible = False
        DG.Columns(11).Visible = False
        DG.Columns(12).Visible = False
        DG.Columns(13).Visible = False

        ' A count of 2 means one result row plus the trailing row that the click handler skips, so
        ' that receipt is opened at once.
        If DG.RowCount = 2 Then
            DG_CellContentClick(Nothing, Nothing)
        End If
    End Sub
    Private Sub T_Receipt_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Receipt_Number.TextChanged

    End Sub

End Class
