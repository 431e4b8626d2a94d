''' <summary>
''' Lists return orders from the database and passes the chosen one to Frm_Operations_Return. On
''' load, the form applies the main form's language and layout, creates the shared connection and
''' fills the counter combo from the License table. Button1_Click reuses that connection, so Load
''' must run before it. The click builds a filtered query, optionally limited to a return-date
''' range, and binds the result to DG. Clicking a grid cell copies the selected row's values into
''' Frm_Operations_Return, shows that form and closes this one.
''' </summary>
Public Class Frm_Lookup_Open_Return_Orders
    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    Dim sender As Integer
    Public receiver As String

    Private Sub Frm_Lookup_Open_Return_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ' Apply Hover Translations AFTER switching language
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlClient.SqlConnection
        ' The first appSettings entry is taken as the connection string, so the order of entries
        ' in the config file matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)


        sql = " Select Distinct Counter From License"
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As DataTable
        dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        CB_COUNTER.Items.Clear()
        ' The main form's counter is shown as text before the list is filled, so it appears even
        ' if it is not among the License values.
        CB_COUNTER.Text = Frm_Main.Counter

        Try

            ' With zero License rows, dt.Rows(0) throws on the first pass and the empty Catch
            ' leaves the combo list empty.
            Dim x As Int16 = 0
            Do
                Me.CB_COUNTER.Items.Add(dt.Rows(x).ItemArray(0))
                x += 1
            Loop Until x = dt.Rows.Count

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only returns with return_number '0', non-deleted details and at least one 'Return Order'
        ' audit entry for the sold barcode are listed. The BETWEEN bound reduces to IL.Entry_Date
        ' >= OD.Entry_Date.
        sql = " select Distinct O.I_ID as [Invoice Number],o.O_Date as [Sold Date],orr.Entry_Date as [Return Date]
            ,C.Name as [Client Name],C.ID as [Client ID],o.Total as [Total Invoice Amount],o.Split_Flag
 from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr, Inventory I  where   
        ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=OD.C_ID and ord.OD_ID=od.ID   
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
       and od.delete_Flag='0' and I.ID= od.Stock_ID  and orr.Invoice_Number=o.I_ID 
                and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
              and orr.return_number='0'  and orr.Invoice_number=O.I_ID   and ord.Entry_Date=orr.Entry_Date  and 1  <= (
                Select count(*) from Inventory_Audit_Log IL where IL.Barcode=od.Barcode
                and IL.Source='Return Order'
                and IL.Entry_Date between OD.Entry_Date and IL.Entry_Date)
                            and od.delete_Flag='0'  

"
        If Not CB_ALL_DATES.Checked Then
            sql = sql & "   and ORR.Entry_Date between @From_Date and @To_Date "
        End If


        cmd = New SqlClient.SqlCommand(sql, con)
        If Not CB_ALL_DATES.Checked Then
            cmd.Parameters.AddWithValue("@From_Date", DTP_From.Value.Date)
            ' The end date is pushed to 23:59:59, so a return entered at 18:00 on the last chosen
            ' day still falls inside the range.
            cmd.Parameters.AddWithValue("@To_Date", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        End If
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt = New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        If DG.Rows.Count > 0 Then
            ' The first row is deselected after binding, so a cell click only loads a row once the
            ' user has selected one.
            DG.Rows.Item(0).Selected = False
        End If

    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        Try

            ' These column indices must match the grid's column layout. With no selected row or a
            ' null cell, the exception is swallowed and this form stays open.
            Frm_Operations_Return.T_Invoice_Number.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Return.Entry_Date = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Return.Return_Date = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Return.T_Client.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Return.Client_ID = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Return.T_Total.Text = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Return.Split_Flag = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString.Trim()
            Frm_Operations_Return.Receiver = "RENEW"
            Frm_Operations_Return.Show()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

End Class
