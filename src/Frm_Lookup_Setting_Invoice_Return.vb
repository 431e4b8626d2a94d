' Looks up saved setting invoice returns, either by a date range or by one invoice number, and
' lists them in the grid DG. Clicking a listed row copies its values into
' Frm_Operations_Setting_Return with Receiver set to "PRINT", shows that form and closes this one.
' The Load handler must run first because it creates the connection that B_Search_Click uses.
Imports System.Data.SqlClient
Public Class Frm_Lookup_Setting_Invoice_Return
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    Public receiver As String
    Private Sub Frm_Lookup_Setting_Invoice_Return_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        SyriLix.ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)
        ' The connection string is the first entry in appSettings. Each search opens and closes
        ' this one connection.
        con = New SqlClient.SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
            ' With an empty invoice box the search uses the date range, and otherwise it matches
            ' the invoice number exactly.
            If T_Invoice_Number.Text = "" Then
            sql = " select O_ID as [Invoice#],Entry_Date as [DATE],c.name as [CLIENT],C.id,C.Mobile,C.address,account_balance,Subtotal,Discount,
            Total,R_ID as [RETURN#],email from Clients c, Setting_Order_Return O where  C.ID = o.C_ID and Entry_Date between @From and @To "
        Else
            sql = " select o_ID as [Invoice#],Entry_Date as [DATE],c.name as [CLIENT],C.id,C.Mobile,C.address,account_balance,Subtotal,Discount,
                Total,R_ID as [RETURN#],email from Clients c, Setting_Order_Return O where  C.ID = o.C_ID and o.O_ID=@Invoice "
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        ' The end date is moved to 23:59:59 so that the whole last day is included, for example a
        ' To date of the 5th becomes the 5th at 23:59:59.
        cmd.Parameters.AddWithValue("@To", DTP_To.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.AddWithValue("@Invoice", T_Invoice_Number.Text)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        ' These indexes are one above the query's column order, as in DG_CellContentClick where
        ' column 1 holds the invoice number. They hide the client id, mobile, address, balance and
        ' email.
        DG.Columns(4).Visible = False
        DG.Columns(5).Visible = False
        DG.Columns(6).Visible = False
        DG.Columns(7).Visible = False
        DG.Columns(12).Visible = False
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' This skips the grid's last row, which is treated as the empty new-row placeholder.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            With Frm_Operations_Setting_Return
                Try
                    .Receiver = "PRINT"
                    ' The cell indexes follow the same shifted layout that B_Search_Click set up.
                    ' Any error while copying the values is shown as a message, and this form then
                    ' stays open.
                    .T_Invoice_Number.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                    .T_Entry_Date.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
                    .T_Client.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
                    .T_C_ID.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
                    .T_Mobile.Text = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
                    .T_Address.Text = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
                    .T_Balance_Before.Text = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
                    .T_Subtotal.Text = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString
                    .T_Discount.Text = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString
                    .T_Total.Text = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString
                    .T_Return_Number.Text = DG.Item(11, DG.SelectedRows(0).Index).Value.ToString
                    .Show()
                    Me.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        End If
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click

        Me.Close()
    End Sub
End Class
