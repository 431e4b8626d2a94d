' Searches posted payment vouchers and hands a chosen one to a payment form for printing. The
' caller sets Type and receiver before showing the form, and Load must run first because it
' creates the connection each search uses. Button2 builds a supplier or expense query from Type,
' the filters and the date range, then fills DG. A cell click reads the selected row by column
' position into Frm_Accounts_Supplier_Payment or Frm_Accounts_Other_Payment, shows that form and
' closes this one.
Imports System.Data.SqlClient

Public Class Frm_Lookup_PV
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    ''' <summary>
    ''' Only "Supplier" and "Expense" pick a query in Button2 and a target form in the grid click.
    ''' </summary>
    Public Type As String
    ''' <summary>
    ''' The grid click hands a row over only when this is "PRINT".
    ''' </summary>
    Public receiver As String

    Private Sub Frm_Lookup_Payment_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        ' The connection is created once per form instance and opened and closed around each
        ' search.
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)

    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub T_Receipt_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Payment_Number.KeyPress
        ' Backspace passes through, and any other non-numeric key is swallowed, so the box can be
        ' left empty but otherwise holds only numbers.
        If Not e.KeyChar = ChrW(Keys.Back) Then
            If Char.IsNumber(e.KeyChar) = True Then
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
        ' This uses the selected row rather than the clicked cell, so a row must be selected.
        ' Clicks on the grid's last row hand nothing over.
        If Not DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            If receiver = "PRINT" Then
                If Type = "Supplier" Then
                    Frm_Accounts_Supplier_Payment.RECEIVER = "PRINT"
                    ' Grid indices run one ahead of the SELECT order. Index 1 is PAYMENT#, 2 is
                    ' DATE, and 9 is Account_Balance_Gold.
                    Frm_Accounts_Supplier_Payment.T_Receipt_Number.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                    ' "{0:d}" formats the value as a short date in the current culture.
                    Frm_Accounts_Supplier_Payment.DTP_Entry_Date.Text = String.Format("{0:d}", DG.Item(2, DG.SelectedRows(0).Index).Value)
                    Frm_Accounts_Supplier_Payment.T_NAME.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Accounts_Supplier_Payment.T_S_ID.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Accounts_Supplier_Payment.Mobile = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Accounts_Supplier_Payment.Address = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Accounts_Supplier_Payment.MOF = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Accounts_Supplier_Payment.T_Account_USD.Text = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Accounts_Supplier_Payment.T_Account_Gold.Text = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Accounts_Supplier_Payment.Type = Type
                    Frm_Accounts_Supplier_Payment.Show()
                    Me.Close()

                ElseIf Type = "Expense" Then
                    Frm_Accounts_Other_Payment.RECEIVER = "PRINT"
                    Frm_Accounts_Other_Payment.T_Receipt_Number.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Accounts_Other_Payment.DTP_Entry_Date.Text = String.Format("{0:d}", DG.Item(2, DG.SelectedRows(0).Index).Value)
                    Frm_Accounts_Other_Payment.T_NAME.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Accounts_Other_Payment.T_S_ID.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Accounts_Other_Payment.Mobile = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Accounts_Other_Payment.Address = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Accounts_Other_Payment.MOF = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
                    Frm_Accounts_Other_Payment.T_Account_USD.Text = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString

                    ' Remarks is read by name because the expense query puts it where the supplier
                    ' query has the gold balance.
                    Frm_Accounts_Other_Payment.T_Remarks.Text = DG.Item("Remarks", DG.SelectedRows(0).Index).Value.ToString

                    Frm_Accounts_Other_Payment.Type = Type
                    Frm_Accounts_Other_Payment.Show()
                    Me.Close()
                End If
            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Type = "Supplier" Then
            ' DISTINCT applies to the whole selected row, not only Receipt_number. Rows with a
            ' non-null Cancel_Flag are left out.
            sql = "select distinct(Receipt_number) as [PAYMENT#],Value_date as [DATE], 
                C.NAME,C.ID, c.mobile,c.address,c.MOF,c.Account_Balance,c.Account_Balance_Gold
                        from Supplier_payment_Details p, Suppliers C 
                    where  P.S_iD=C.ID and P.Cancel_Flag is Null "
            If Not T_Payment_Number.Text = "" Then
                sql += " And Receipt_Number = @Receipt_Number "
            End If
            If Not CB_ALL_DATES.Checked Then
                sql += "  and P.Entry_Date between @From_Date and @To_Date "
            End If
        ElseIf Type = "Expense" Then
            sql = "select distinct(Receipt_number) as [PAYMENT#],Value_date as [DATE],
                C.NAME,C.ID, c.mobile,c.address,c.MOF,c.Account_Balance,P.Remarks  
                    from Expense_payment_Details p, Other_Accounts C 
                where P.S_iD=C.ID and P.Cancel_Flag is Null  "
            If Not T_Payment_Number.Text = "" Then
                sql += " And Receipt_Number = @Receipt_Number "
            End If
            If Not CB_ALL_DATES.Checked Then
                sql += "  and P.Entry_Date between @From_Date and @To_Date "
            End If

        End If

        cmd = New SqlCommand(sql, con)
        ' All three parameters are added every time, even when the optional filters above left
        ' them out of the SQL text.
        cmd.Parameters.AddWithValue("@Receipt_Number", T_Payment_Number.Text)
        cmd.Parameters.AddWithValue("@From_Date", DTP_From.Value.Date)
        ' Adding 86399 seconds makes the upper bound 23:59:59 on the To day. A To date of the 5th
        ' gives the 5th at 23:59:59, so BETWEEN covers that whole day.
        cmd.Parameters.AddWithValue("@To_Date", DTP_TO.Value.Date.AddSeconds(86399))
        adp = New SqlDataAdapter(cmd)
        Dim Data As DataTable = New DataTable()
        ' Fill leaves an already open connection open, and Finally closes it even if the query
        ' throws.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Data)
        Finally
            con.Close()
        End Try
        DG.DataSource = Data

        ' These positions follow the same offset as the hand-off: 4 is ID, 5 is mobile and 7 is
        ' MOF. They stay in the grid so the click handler can still read them.
        DG.Columns(4).Visible = False
        DG.Columns(5).Visible = False

        DG.Columns(7).Visible = False

        ' Only the expense query returns Remarks. For suppliers the lookup throws, and the empty
        ' Catch ignores it.
        Try
            DG.Columns.Item("Remarks").Visible = False
        Catch

        End Try

    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub
End Class
