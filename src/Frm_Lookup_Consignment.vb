' A lookup dialog that searches consignment records joined to their clients and passes the chosen
' row to another form. A search runs by consignment number, by barcode through the details table,
' or by an order date range. Each search also filters on a client-name substring and keeps only
' rows whose Delete_Flag is '0'. A click on a grid cell copies values into
' Frm_Operations_Consignment_Order or Frm_Operations_Return, depending on the public receiver
' string, which the caller sets before showing the form.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Lookup_Consignment
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    ''' <summary>
    ''' Selects the hand-off in DG_CellContentClick: "UPDATE", "Report" or "RETURN"; with any other
    ''' value a click does nothing.
    ''' </summary>
    Public receiver As String
    Private Sub Frm_Lookup_Consignment_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)


        con = New SqlConnection
        ' The connection string is the first appSettings entry, taken by position, so reordering
        ' the settings changes the database used. Load must run before any search, because con is
        ' created here.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Sub DG_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellContentClick


        ' A click while the grid's last row is selected is ignored.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then


            If receiver = "UPDATE" Then
                ' For "UPDATE" the dialog just closes without copying any values.
                Me.Close()
            ElseIf receiver = "Report" Then
                Frm_Operations_Consignment_Order.Receiver = "Report"
                ' Values are read by fixed DG column index, so changing the SELECT column order or
                ' the grid's columns shifts what each target field receives.
                Frm_Operations_Consignment_Order.I_ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Consignment_Order.Entry_date = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Consignment_Order.T_Client_Name.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Consignment_Order.C_ID = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Consignment_Order.T_Total.Text = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Consignment_Order.Mobile = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Consignment_Order.Email = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString
                ' Counter is the only value read by column name, so it survives a change in column
                ' order.
                Frm_Operations_Consignment_Order.Sold_Counter = DG.Item("Counter", DG.SelectedRows(0).Index).Value.ToString

                Frm_Operations_Consignment_Order.Show()
                Me.Close()
            ElseIf receiver = "RETURN" Then
                Frm_Operations_Return.T_Invoice_Number.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Return.Entry_Date = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Return.T_Client.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Return.Client_ID = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Return.T_Total.Text = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString
                ' The return form is always opened in "NEW" mode from this lookup.
                Frm_Operations_Return.Receiver = "NEW"
                Frm_Operations_Return.Show()
                Me.Close()

            End If
        End If
    End Sub


    Private Sub T_Invoice_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Invoice_Number.KeyPress
        Try
            ' Only digits and Backspace reach the text box; every other key is suppressed.
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Char.IsNumber(e.KeyChar) Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            End If
            ' Enter is suppressed by the filter above but still checked here, so pressing it runs
            ' the search.
            If Asc(e.KeyChar) = Keys.Enter Then

                B_Search_Click(Nothing, Nothing)


            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub


    Private Sub T_Invoice_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Invoice_Number.TextChanged

    End Sub

    ''' <summary>
    ''' Picks one of three queries in order of priority: invoice number if it is filled in, else
    ''' barcode, else the date range. The client filter applies in all three, and an empty client
    ''' box gives LIKE '%%', which matches any name. Only the date query sorts, newest I_ID first.
    ''' </summary>
    Sub B_Search_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If T_Invoice_Number.Text <> "" Then
            sql = " select I_ID as [CONSIGNMENT#],O_Date as [DATE],c.Name as [CLIENT],C.id,C.Mobile,C.address,account_balance,Total,Email,Counter" +
                     " from Clients c, Consignment_Main S where  C.ID = S.C_ID and I_ID=@I_ID and Name like '%' + @Client + '%'  and S.Delete_Flag='0' "
        ElseIf T_Barcode.Text <> "" Then
            sql = " select I_ID as [CONSIGNMENT#],O_Date as [DATE],c.Name as [CLIENT],C.id,C.Mobile,C.address,account_balance,Total,Email,S.Counter" +
                     " from Clients c, Consignment_Main S,Consignment_Details OD where  od.Entry_Date= O_Date and od.O_ID = S.O_ID and od.Barcode =@Barcode and   C.ID = S.C_ID  and Name like '%' + @Client + '%'  and S.Delete_Flag='0' "

        Else
            sql = " select I_ID as [CONSIGNMENT#],O_Date as [DATE],c.Name as [CLIENT],C.id,C.Mobile,C.address,account_balance,Total,Email,Counter" +
                 " from Clients c, Consignment_Main S where  C.ID = S.C_ID and O_Date between @From_Date and @To_Date and S.Delete_Flag='0' and Name like '%' + @Client + '%' order by  I_ID Desc"
        End If
        ' All five parameters are added every time, although each query references only some of
        ' them.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@I_ID", T_Invoice_Number.Text)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        cmd.Parameters.AddWithValue("@Client", T_Client_Filter.Text)
        cmd.Parameters.AddWithValue("@From_Date", DTP_From.Value.Date)
        ' The end date is stretched to the end of that day, so a To date of 5 March becomes 5
        ' March 23:59:59 and that day's orders fall inside BETWEEN.
        cmd.Parameters.AddWithValue("@To_Date", DTP_To.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            ' The connection is closed even if filling fails. The exception is not caught here, so
            ' it reaches the caller.
            con.Close()
        End Try
        DG.DataSource = dt
        ' Columns 4 through 9 are hidden but keep their values, which the cell-click handler still
        ' reads by index.
        DG.Columns(4).Visible = False
        DG.Columns(5).Visible = False
        DG.Columns(6).Visible = False
        DG.Columns(7).Visible = False
        DG.Columns(8).Visible = False
        DG.Columns(9).Visible = False
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    Private Sub T_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode.KeyPress
        ' Character code 39 is blocked; every other key passes.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If


        ' Enter runs the same search as the button.
        If Asc(e.KeyChar) = Keys.Enter Then

            B_Search_Click(Nothing, Nothing)

        End If
    End Sub

    Private Sub T_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode.TextChanged

    End Sub

    ''' <summary>
    ''' Same key handling as the barcode box: code 39 is blocked and Enter starts a search.
    ''' </summary>
    Private Sub T_Client_Filter_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Client_Filter.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If


        If Asc(e.KeyChar) = Keys.Enter Then

            B_Search_Click(Nothing, Nothing)

        End If
    End Sub
End Class
