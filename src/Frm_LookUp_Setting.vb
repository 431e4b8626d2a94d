' Searches saved invoices joined to their clients, either by a date range or by one invoice
' number, and lists them in the grid. Clicking a row copies that invoice's fields into the order
' form or the return form, depending on receiver, and then closes this lookup. Load must run
' first, because it creates the connection that the search uses.
Imports System.Data.SqlClient

Public Class Frm_LookUp_Setting


    Private sql$
    Private con As SqlConnection
    Private cmd As SqlCommand
    Private adp As SqlDataAdapter
    Dim sender%
    ''' <summary>
    ''' Caller sets this to "PRINT" or "RETURN" before showing the form; any other value makes grid
    ''' clicks do nothing.
    ''' </summary>
    Public receiver$

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click

        ' An empty invoice box selects the date-range query; any text selects an exact I_ID match.
        ' All three parameters are added either way, and the query ignores the ones it doesn't
        ' use.
        If T_Invoice_Number.Text = "" Then

            sql = " select I_ID as [Invoice#],Entry_Date as [DATE],C.name as [CLIENT],C.id,C.Mobile,C.address,account_balance,Subtotal,o.Discount,
            Total,Email from Clients c, Setting_Invoices O where  C.ID = o.C_ID and Entry_Date between @From and @To "

        Else

            sql = " select  I_ID as [Invoice#],Entry_Date as [DATE],C.Name as [CLIENT],C.id,C.Mobile,C.address,account_balance,Subtotal,
            o.Discount,Total,Email from Clients c, Setting_Invoices O where  C.ID = o.C_ID and I_ID=@I_ID "

        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        ' Moves the end bound to 23:59:59 so BETWEEN includes invoices entered during the last
        ' chosen day; a To date of day X becomes X 23:59:59.
        cmd.Parameters.AddWithValue("@To", DTP_To.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.AddWithValue("@I_ID", T_Invoice_Number.Text)
        adp = New SqlDataAdapter(cmd)

        Dim dt As DataTable = New DataTable
        Try
            con.Open()
            ' Fill runs the select again to load dt, so the query executes twice per search.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        ' Grid indexes run one ahead of the SELECT list (the click handler reads Invoice# at 1),
        ' so hiding 4 to 11 leaves only invoice, date and client visible.
        DG.Columns(4).Visible = False
        DG.Columns(5).Visible = False
        DG.Columns(6).Visible = False
        DG.Columns(7).Visible = False
        DG.Columns(8).Visible = False
        DG.Columns(9).Visible = False
        DG.Columns(10).Visible = False
        DG.Columns(11).Visible = False

    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick


        ' Needs a selected row and ignores the grid's last row.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then

            If receiver = "PRINT" Then

                Frm_Operations_Setting_Order.Receiver = "PRINT"
                ' Each index must match the SELECT order plus the one-column offset; reordering
                ' the query silently shifts these values.
                Frm_Operations_Setting_Order.I_ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Setting_Order.Entry_Date_Time = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Setting_Order.T_Client_Name.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Setting_Order.C_ID = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Setting_Order.Mobile = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString

                ' account_balance at index 7 goes in as the order form's balance after; address
                ' and email are not passed.
                Frm_Operations_Setting_Order.Balance_After = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString

                Frm_Operations_Setting_Order.T_Subtotal.Text = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Setting_Order.T_Discount.Text = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Setting_Order.T_Total.Text = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString

                Frm_Operations_Setting_Order.Show()

                Me.Close()

            ElseIf receiver = "RETURN" Then

                ' The return form receives address and balance before but no subtotal or total.
                Frm_Operations_Setting_Return.T_Invoice_Number.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Setting_Return.T_Entry_Date.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Setting_Return.T_Client.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString


                Frm_Operations_Setting_Return.T_C_ID.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Setting_Return.T_Mobile.Text = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Setting_Return.T_Address.Text = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Setting_Return.T_Balance_Before.Text = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString

                Frm_Operations_Setting_Return.T_Discount.Text = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString


                Frm_Operations_Setting_Return.Show()

                Me.Close()

            End If

        End If


    End Sub

    Private Sub T_Invoice_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Invoice_Number.KeyPress
        ' Backspace (code 8) always passes; any other key is kept only if it is a digit.
        If Asc(e.KeyChar) <> 8 Then
            If Char.IsNumber(e.KeyChar) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub Frm_LookUp_Setting_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Language, layout and hover text are applied before the connection is built.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' Takes the first appSettings entry as the connection string, so that entry's position
        ' matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

    End Sub
End Class
