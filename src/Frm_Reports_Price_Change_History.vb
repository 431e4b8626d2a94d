' Shows logged bulk price updates for a date range, optionally for one barcode, in the grid DG.
' Load sets up translations and the connection. Each Load button click builds the query from the
' two date pickers and the barcode box, fills a new DataTable and binds it, so Load must run
' first.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Reports_Price_Change_History
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim MyExpensesFilter As String
    Dim MyExpensesFilter2 As String
    Public Receiver As String
    Public Frm As String

    Private Sub Frm_Reports_Price_Change_History_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first appSettings entry, whatever its key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

    End Sub

    Private Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click

        ' Times are appended to the picker texts so the range covers whole days, from midnight of
        ' DTP_From's date through 11:59:59 PM of DTP_TO's date.
        sql = " SELECT  Barcode, Entry_Date, Gold_Ounce, T_Total_Cost, T_Total_Selling, T_Equivalent_Gold_18K, Ounce_Difference, Amount_Difference, Modified_By, Silver_Ounce
            FROM     Inventory_Bulk_Price_Update_Log
         Where Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'  
                    "

        ' An empty barcode box adds no condition, so every barcode in the range is listed.
        If T_Barcode_Filter.Text <> "" Then
            sql = sql & " and Barcode=@Barcode "
        End If

        sql = sql & " Order by ID asc "


        cmd = New SqlCommand(sql, con)
        ' This test must match the one above, so the parameter exists exactly when @Barcode
        ' appears in the SQL.
        If T_Barcode_Filter.Text <> "" Then
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode_Filter.Text)
        End If
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable

        ' Finally closes the connection even if the query throws.
        con.Open()
        Try
            Me.adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        DG.DataSource = dt
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()

    End Sub

End Class
