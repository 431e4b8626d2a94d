' Lists production loss entries for a date range, optionally narrowed to one loss type. Load
' builds the shared connection from the Connectionstring app setting and fills the loss-type list
' from Setup_Loss_Type. The show button then reuses that connection to query non-deleted
' Production_Transactions rows that have a loss type, joined to Suppliers, and binds them to the
' grid.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Production_Dashboard_Loss_Details

    Dim sql As String
    ''' <summary>
    ''' Set only in the Load handler, which must run before the show button queries.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub B_Visa_Click(sender As Object, e As EventArgs) Handles B_Visa.Click
        sql = " Select S.Name,  PT.Entry_Date, PT.Description,Loss_Type, [In], Out,Loss_Value, Last_Modified, Modified_By 
                From Production_Transactions PT, Suppliers S

                Where PT.S_ID = S.ID and PT.Entry_Date between @FromDate
                            and @ToDate  and PT.Delete_Flag='0'  and Loss_Type <>'' "

        ' Blank text means no loss-type filter.
        If Me.CB_Loss_Type.Text <> "" Then
            sql += " and Loss_Type= @LossType "
        End If

        cmd = New SqlCommand(sql, con)
        ' The picker dates with a time of day span whole days: midnight on From through 11:59:59
        ' PM on To.
        cmd.Parameters.AddWithValue("@FromDate", Me.DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@ToDate", Me.DTP_TO.Value.Date.AddSeconds(86399))
        ' Added every time, even when the query text has no @LossType placeholder.
        cmd.Parameters.AddWithValue("@LossType", Me.CB_Loss_Type.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable()
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        Me.DG.DataSource = dt
        ' Index 6 is Loss_Value, counting S.Name as 0 in the select list.
        Me.DG.Columns(6).DefaultCellStyle.Format = "N2"
    End Sub

    Private Sub Frm_Production_Dashboard_Loss_Details_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection()
        con.ConnectionString = ConfigurationManager.AppSettings.Get("Connectionstring")
        Me.CB_Loss_Type.Items.Clear()

        sql = " select Loss_Type FROM Setup_Loss_Type  Order by Loss_Type asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim T4 = New DataTable()
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(T4)
        Finally
            con.Close()
        End Try

        Try
            Dim i As Integer = 0
            Do
                ' With no rows, Rows(0) throws at once and the empty Catch leaves the list empty.
                Me.CB_Loss_Type.Items.Add(T4.Rows(i).ItemArray(0).ToString())
                i += 1
            Loop Until i = T4.Rows.Count
        Catch
        End Try
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()
    End Sub
End Class
