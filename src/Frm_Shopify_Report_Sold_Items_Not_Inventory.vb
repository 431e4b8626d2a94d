' Lists sold Shopify items kept outside inventory, with the buying client's name and mobile, for
' an entry-date range. Load builds con from configuration and B_Load fills the grid, so Load must
' run first.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Shopify_Report_Sold_Items_Not_Inventory
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    Public Frm As String


    Private Sub B_Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Load.Click

        ' The comma join keeps only sold rows whose C_ID matches a client; a row without a
        ' matching client is left out.
        sql = "Select Entry_Date,Product_ID,Variant_id,Description,Qty_Sold,C.Name,
            C.Mobile,Sales_Date,Selling_Price,S.Remarks From 
                Clients C, Shopify_Sold_Not_Inventory S where C.ID=S.C_ID
                and Entry_Date between  @From and @To
                "

        cmd = New SqlCommand(sql, con)
        ' The picker dates are passed as typed date values, so they do not depend on the short date
        ' format. The range runs from the start of the first day to 11:59:59 PM on the last.
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim table As New DataTable
        con.Open()
        ' Finally closes the connection even when the query throws, so the next load can open it
        ' again.
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(table)
        Finally
            con.Close()
        End Try
        DG.DataSource = table
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Frm_Shopify_Report_Sold_Items_Not_Inventory_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)
        '------------------------------------------------------
        con = New SqlConnection
        ' The connection string is the first entry in appSettings.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub
End Class
