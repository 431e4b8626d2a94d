' Searches online orders joined to their clients using optional filters and shows the results in
' the DG grid. Clicking a row copies that order's fields into Frm_Operations_Online_Order and
' opens it with Receiver set to "Existing", while the new-order button opens it with Receiver set
' to "New". The connection is created in the Load handler, so Load must run before a search.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Lookup_Online_Orders
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Lookup_Online_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first appSettings entry by position, not by key, so
        ' reordering the config entries changes which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub
    Public Sub DG_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click whose selected row is the grid's last row opens nothing. A row must be selected
        ' for SelectedRows(0) to exist.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If

        Frm_Operations_Online_Order.T_Order_Number.Text = DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString
        Frm_Operations_Online_Order.CB_Status.Text = DG.Item("Status", DG.SelectedRows(0).Index).Value.ToString
        Frm_Operations_Online_Order.T_Delivery_Charge.Text = DG.Item("Delivery_Charge", DG.SelectedRows(0).Index).Value.ToString
        Frm_Operations_Online_Order.T_Total.Text = DG.Item("Total", DG.SelectedRows(0).Index).Value.ToString
        Frm_Operations_Online_Order.CB_Payment_Method.Text = DG.Item("Payment_method", DG.SelectedRows(0).Index).Value.ToString
        Frm_Operations_Online_Order.CB_DeliveredBy.Text = DG.Item("Delivery_Company", DG.SelectedRows(0).Index).Value.ToString
        Frm_Operations_Online_Order.CB_Source.Text = DG.Item("Source", DG.SelectedRows(0).Index).Value.ToString
        Frm_Operations_Online_Order.CB_PackageColor.Text = DG.Item("Package_Color", DG.SelectedRows(0).Index).Value.ToString

        ' Formats the date with the current culture's short date pattern, so the picker receives
        ' only the day.
        Frm_Operations_Online_Order.DTP_Date.Text = String.Format("{0:d}", DG.Item("Date", DG.SelectedRows(0).Index).Value)
        ' C_ID comes from a column that is hidden in the grid but still present in the bound
        ' table.
        Frm_Operations_Online_Order.C_ID = DG.Item("C_ID", DG.SelectedRows(0).Index).Value.ToString
        Frm_Operations_Online_Order.T_Website_Order_ID.Text = DG.Item("Website_Order_Number", DG.SelectedRows(0).Index).Value.ToString
        Frm_Operations_Online_Order.T_Other1.Text = DG.Item("Other1", DG.SelectedRows(0).Index).Value.ToString
        Frm_Operations_Online_Order.T_Other2.Text = DG.Item("Other2", DG.SelectedRows(0).Index).Value.ToString
        Frm_Operations_Online_Order.T_Remarks.Text = DG.Item("Remarks", DG.SelectedRows(0).Index).Value.ToString

        ' Marks the operations form as editing an existing order rather than creating one.
        Frm_Operations_Online_Order.Receiver = "Existing"

        Frm_Operations_Online_Order.Show()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_New_Order.Click
        Frm_Operations_Online_Order.Receiver = "New"
        Frm_Operations_Online_Order.Show()
    End Sub

    Public Sub B_Load_Order_Click(sender As Object, e As EventArgs) Handles B_Load_Order.Click
        ' "Where 1=1" lets each optional filter below be appended with a leading "and", whichever
        ' filters are active.
        sql = "select   O.ID , O.C_ID,C.Name, O.Entry_Date as [Date],  O.Status, O.Total, O.Source, 
            O.Delivery_Company, 
                 O.Payment_method, O.Package_Color, O.Remarks , O.Website_Order_Number,O.Other1,O.Other2,O.Delivery_Charge
            from Online_Order_Main O, Clients C
     Where 1=1 and C.ID=O.C_ID "
        If CB_ALL_DATES.Checked = False Then
            sql = sql & " and  O.entry_date between @FromDate and @ToDate 
                  "
        End If

        If T_Client.Text <> "" Then
            ' Matches the typed text anywhere in the client's name or mobile number, so "55" finds
            ' any mobile containing 55.
            sql = sql & " And  ( C.Name Like '%' + @Client + '%' or C.Mobile like '%' + @Client + '%')   "
        End If
        If T_Order_Number.Text <> "" Then
            sql = sql & "    and O.ID = @OrderNumber  "
        End If
        If CB_Status.Text <> "" Then
            sql = sql & "   and O.Status = @Status  "
        End If
        If CB_DeliveredBy.Text <> "" Then
            sql = sql & "    and  O.Delivery_Company = @DeliveredBy  "
        End If
        ' Every parameter is added whether or not its filter was appended. Unused ones do not
        ' appear in the query text.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
        ' Stretches the end date to 23:59:59 so orders entered any time on the last day are
        ' included. For example, To = the 5th gives a bound of the 5th at 23:59:59.
        cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.AddWithValue("@Client", T_Client.Text)
        cmd.Parameters.AddWithValue("@OrderNumber", T_Order_Number.Text)
        cmd.Parameters.AddWithValue("@Status", CB_Status.Text)
        cmd.Parameters.AddWithValue("@DeliveredBy", CB_DeliveredBy.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt

        ' C_ID is hidden from view but kept in the table, because the row click handler reads it.
        DG.Columns.Item("C_ID").Visible = False

        DG.Columns.Item("Name").Width = 250
        DG.Columns.Item("Date").Width = 150
        DG.Columns.Item("Status").Width = 100
        DG.Columns.Item("Total").Width = 100
        DG.Columns.Item("Source").Width = 100
        DG.Columns.Item("Delivery_Company").Width = 100
        DG.Columns.Item("Payment_method").Width = 100
        DG.Columns.Item("Package_Color").Width = 100
        DG.Columns.Item("Remarks").Width = 250

    End Sub

End Class
