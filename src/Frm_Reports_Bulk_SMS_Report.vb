' Lists bulk SMS records in a date range chosen with two pickers, shows how many of them were
' delivered, and can ask the SMS service to refresh the delivery status of each listed row. The
' load handler creates the shared connection. Search and refresh both reuse it, opening and
' closing it around each query. Refresh reloads the rows and calls a local or international status
' API for each row based on the number prefix. It then reruns the search so the grid and total
' show the updated statuses.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Reports_Bulk_SMS_Report

    Private sql As String
    Private con As SqlConnection
    Private cmd As SqlCommand
    Private adp As SqlDataAdapter
    Private ds1 As New DataTable

    Private Sub Frm_Reports_Bulk_SMS_Report_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first appSettings entry, taken by position, so reordering
        ' the config file changes which database is queried.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)
        ' With the access flag "OFF", the pickers keep their designer values and the user cannot
        ' change the range.
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click

        sql = "Select  Id,Bulk_ID,Trasaction_date, Sender_ID, Mobile_Number,
            SMS_Body, Status,Response_Code,Delivery_Status
            From Bulk_SMS_Details where Trasaction_date
            between @From and @To"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        ' The end date is pushed to 23:59:59 so rows stamped during the last chosen day still fall
        ' inside BETWEEN; picking the 5th as To covers up to 5th 23:59:59.
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim ds As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
        Finally
            con.Close()
        End Try
        DG.DataSource = ds
        DG.Columns(1).Visible = False


        '-----Total SMS 
        sql = "Select Count(*) from Bulk_SMS_Details where status='Delivered' and Trasaction_date between @From and @To "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim ds2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds2)
        con.Close()
        ' Count(*) returns one row with one cell, so row 0, item 0 is the delivered total for the
        ' range.
        T_Total_SMS.Text = ds2.Rows(0).ItemArray(0)

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        sql = "Select  Id,Bulk_ID,Trasaction_date, Sender_ID, Mobile_Number, SMS_Body, Status,Response_Code,Delivery_Status
            From Bulk_SMS_Details where Trasaction_date between @From and @To"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim ds As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds)
        con.Close()
        DG.DataSource = ds
        DG.Columns(1).Visible = False

        'refresh all visible 
        Dim failed As Integer = 0
        Try
            Dim i As Integer = 0
            Do
                ' Numbers starting with "961" go to the local status call and all others to the
                ' international one; a failed call is counted instead of stopping the loop.
                If ds.Rows(i)("Mobile_Number").ToString.StartsWith("961") Then
                    Try
                        Cls_Send_SMS_Broadnet.Fn_Bulk_SMS_Refresh_Delivery_Status_API(ds.Rows(i)("Response_Code").ToString, ds.Rows(i)("ID").ToString)
                    Catch ex As Exception
                        failed += 1
                    End Try
                Else
                    Try
                        Cls_Send_SMS_Broadnet.Fn_Bulk_SMS_Refresh_Delivery_Status_API_International(ds.Rows(i)("Response_Code").ToString, ds.Rows(i)("ID").ToString)
                    Catch ex As Exception
                        failed += 1
                    End Try

                End If
                i = i + 1
                ' Exit is tied to the grid's RowCount less one, not to ds.Rows.Count. With no
                ' rows, ds.Rows(0) throws and the outer empty Catch ends the loop silently.
                If i = DG.RowCount - 1 Then Exit Do
            Loop
        Catch

        End Try
        If failed > 0 Then
            Cls_Other_Functions.LocalizedMsgBox(failed & " delivery status refresh request(s) failed.")
        End If
        ' The search handler is rerun so the grid and delivered total are reloaded from the
        ' database after the status refresh.
        ds.Clear()
        B_Search_Click(Nothing, Nothing)
    End Sub

End Class
