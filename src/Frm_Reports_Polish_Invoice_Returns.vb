' Lists returned polish-order line items for a chosen date range in a grid and totals their
' discounted amounts. On load, the form applies language and layout settings and builds a
' connection from app settings. Button3 runs a parameterized query joining return headers, details
' and clients, binds the result to DG1, then sums column 7 into T_Total.
Imports System.Data.SqlClient
Public Class Frm_Reports_Polish_Invoice_Returns
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Reports_Invoice_Returns_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Get(0) takes the first appSettings entry by position, so the entry order in the config
        ' decides which connection string is used.
        con.ConnectionString() = System.Configuration.ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' For example, a total_price of 200 with a discount of 15 gives round(200 - 200*0.01*15,
        ' 2) = 170. Rows flagged 1 are excluded, and a null flag counts as kept.
        sql = " select o.R_ID as [Return#],Od.O_ID as [OPERATION #],O.Entry_Date as [DATE],OD.DESCRIPTION,OD.PRICE as [PRICE],
OD.QTY ,O.DISCOUNT, round((od.total_price - (od.total_price * 0.01* o.discount)),2) as [AFTER DISCOUNT],C.Name [CLIENT NAME]  
from  Polish_Order_Return O , Polish_Order_Return_Details OD, Clients C where OD.R_ID=o.R_ID  
and O.entry_date between @FromDate and @ToDate 
and C.ID=o.C_ID    and (od.Delete_flag <>1 or od.Delete_Flag is null)   order by OD.O_ID desc "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
        ' The end bound is moved to 23:59:59 so that BETWEEN includes the whole To day.
        cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddHours(23).AddMinutes(59).AddSeconds(59))
        adp = New SqlDataAdapter(cmd)

        Dim DTBLITEMS As DataTable
        DTBLITEMS = New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DTBLITEMS)
        Finally
            con.Close()
        End Try


        DG1.DataSource = DTBLITEMS
        With DG1
            T_Total.Text = "0"
        End With

        ' If the grid has no row at index 0, the first Item access throws, and the empty Catch
        ' leaves T_Total at 0.
        Try
            Dim i As Integer = 0
            Do
                ' Index 7 is the AFTER DISCOUNT column, so reordering the SELECT list changes what
                ' is summed. Empty or non-numeric cells are skipped and summing goes on.
                If IsNumeric(DG1.Item(7, i).Value) Then
                    T_Total.Text = CDbl(T_Total.Text) + CDbl(DG1.Item(7, i).Value.ToString)
                End If
                i += 1
            Loop Until i = DG1.Rows.Count
        Catch ex As Exception

        End Try
        T_Total.Text = Format(T_Total.Text, "STANDARD")
    End Sub
End Class
