' Lists invoices from Setting_Invoices whose entry time falls in a chosen date range, sums their
' totals, and shows the line items of a clicked invoice. The connection is built once on load from
' the first app setting. Search and detail queries reuse it, opening and closing it around each
' fill, and each query overwrites the shared sql, cmd and adp fields. Details depend on a prior
' search, since they are keyed by an invoice number read from the invoice grid.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Reports_Settings_Invoices
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Frm_Report_Invoices_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' When date-range access is "OFF" the pickers are locked, so searches use whatever dates
        ' they already hold.
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click

        sql = "Select I_ID as [Invoice#],C.Name,Entry_Date_Time,Subtotal, Discount, Total from Setting_Invoices I, Clients C where C.ID=I.C_ID and I.Entry_Date_Time >= @From and I.Entry_Date_Time < @To order by I.id asc"
        cmd = New SqlCommand(sql, con)
        ' Only the date part is used, so a From of 5 March 14:30 matches from midnight of 5 March.
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        ' Ending before the start of the next day includes the whole last day.
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1))
        adp = New SqlDataAdapter(cmd)

        Dim dt As DataTable
        dt = New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG_Invoice.DataSource = dt
        ' Clears the selection the grid gives its first row after binding.
        DG_Invoice.Rows.Item(0).Selected = False

        T_Total_Charges.Text = "0"
        Try
            Dim i As Integer = 0
            Do
                ' Adds grid column 6 of each row to the running total; the loop stops before the
                ' last row index.
                T_Total_Charges.Text = CDbl(T_Total_Charges.Text) + CDbl(DG_Invoice.Item(6, i).Value.ToString)
                i += 1
            Loop Until i = DG_Invoice.Rows.Count - 1
        Catch
        End Try
        ' "Standard" gives thousands separators and two decimals, e.g. 1234.5 becomes 1,234.50.
        T_Total_Charges.Text = Format(T_Total_Charges.Text, "Standard")
    End Sub

    Private Sub DG_Order_Items_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Invoice.CellContentClick
        ' Clicks are ignored while the grid's last row is selected.
        If DG_Invoice.SelectedRows(0).Index <> DG_Invoice.RowCount - 1 Then

            sql = "select   O_ID as [Order#],Description, Qty_R, Qty, Employee, Weight_Before, Weight_After, Weight_CT, Loss, Charge,Stone_Price,Total_Price From  Setting_Invoice_Details  where I_ID=@I_ID order by id asc"
            cmd = New SqlCommand(sql, con)
            ' The invoice number is taken from column 1 of the selected row.
            cmd.Parameters.AddWithValue("@I_ID", DG_Invoice.Item(1, DG_Invoice.SelectedRows(0).Index).Value.ToString)
            adp = New SqlDataAdapter(cmd)

            Dim dt As DataTable
            dt = New DataTable
            con.Open()

            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            DG_Invoice_Details.DataSource = dt
            DG_Invoice_Details.Rows.Item(0).Selected = False


        End If
    End Sub


End Class
