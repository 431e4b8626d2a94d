' Lists active purchase orders entered within the picked date range, each with its supplier name,
' ordered by PO_ID. The connection is created by the load handler, so the search needs the form to
' have loaded first.
Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' Purchase orders (new inventory from suppliers) entered in a period.
''' </summary>
Public Class Frm_Reports_Purchase_Orders
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Reports_Purchase_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' The left join keeps orders whose S_ID has no supplier row; their Supplier value is null.
        sql = "select po.PO_ID, po.Entry_Date, s.Name as [Supplier], po.PO_Type, po.Supplier_Invoice, po.Total_Cost_Price,
                po.Total_Labor_Cost_Price, po.Total_Selling_Price, po.Total_Weight_Gold_995, po.Warehouse, po.Modified_By, po.Remarks
                from Purchase_Order po left join Suppliers s on s.ID=po.S_ID
                where po.Delete_Flag='0' and po.Entry_Date between @From and @To order by po.PO_ID asc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@From", SqlDbType.DateTime).Value = DTP_From.Value.Date
        ' Extending the end date to 23:59:59 lets BETWEEN include orders entered on the last day.
        cmd.Parameters.Add("@To", SqlDbType.DateTime).Value = DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        ' Fill opens and closes a closed connection by itself, so no explicit Open is needed here.
        adp.Fill(dt)
        DG.DataSource = dt
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
