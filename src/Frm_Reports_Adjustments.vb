' Loads adjustment entries for the chosen date range into a grid, then copies the grid rows into
' the Z_Adjustment table and opens the print form. The Load handler must run first, because it
' creates the connection that the search and copy handlers both reuse. The copy reads the grid, so
' it reflects the last search. Each handler overwrites the shared sql and cmd fields.
Option Explicit On
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Reports_Adjustments
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Reports_Adjustments_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first appSettings entry, so the order of entries in the
        ' config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' With the setting at "OFF", the pickers keep their default values and the user cannot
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
        ' Four SELECTs are joined by UNION ALL. Each one matches Ref_Id against a different table,
        ' picked by the ref text. A row whose ref is none of the four values, or has no matching
        ' id, is left out. Column headings come from the first SELECT, and for bank accounts the
        ' Name column holds the Account field.
        sql = "Select  A_ID as [Adjustment#], Entry_Date as [Adjustment Date], Adjustment_Type as [Type],Name as [Name], Debit, Credit, Reason as [Adjustment Reason], Modified_By as [Adjusted by], Last_Modified as [Last Modified] from Adjustments A, Clients C where C.id=Ref_Id and ref='Client' and entry_date between @Date_From and @Date_To
        Union All Select  A_ID, Entry_Date, Adjustment_Type,s.Name, Debit, Credit, Reason, Modified_By, Last_Modified from Adjustments A, Suppliers S where S.id=Ref_Id and ref='Supplier' and entry_date between @Date_From and @Date_To
        Union All Select  A_ID, Entry_Date, Adjustment_Type, s.Account, Debit, Credit, Reason, Modified_By, Last_Modified from Adjustments A, Setup_Accounts S where S.id=Ref_Id And ref='Bank Account' and entry_date between @Date_From and @Date_To
        Union All Select  A_ID, Entry_Date, Adjustment_Type,OA.Name, Debit, Credit, Reason, Modified_By, Last_Modified from Adjustments A, Other_Accounts OA where OA.id=A.Ref_Id and ref='Others' and entry_date between @Date_From and @Date_To"
        cmd = New SqlCommand(sql, con)
        ' The start and end times make BETWEEN cover the whole of both the first and the last chosen
        ' day.
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' Emptying the table first means it holds only the rows copied by this click.
            sql = " delete Z_Adjustment"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' An Int16 counter caps the loop at 32767 rows; past that, the increment overflows and
            ' the error is shown.
            Dim n As Int16 = 0
            ' The loop stops one short of Rows.Count, so the grid's last row is not copied: with 5
            ' rows, n runs from 0 to 3.
            Do While n < DG.Rows.Count - 1
                ' The Name column (index 3) is not copied. Date_To is stored as the chosen day at
                ' midnight, without the time the search adds.
                sql = "insert into Z_Adjustment ( A_ID, Entry_Date, Type, Debit, Credit, Reason,Date_From,Date_To) " &
              "values (@A_ID, @Entry_Date, @Type, @Debit, @Credit, @Reason, @Date_From, @Date_To)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@A_ID", DG.Item(0, n).Value.ToString)
                cmd.Parameters.AddWithValue("@Entry_Date", DG.Item(1, n).Value)
                cmd.Parameters.AddWithValue("@Type", DG.Item(2, n).Value.ToString)
                cmd.Parameters.AddWithValue("@Debit", DG.Item(4, n).Value.ToString)
                cmd.Parameters.AddWithValue("@Credit", DG.Item(5, n).Value.ToString)
                cmd.Parameters.AddWithValue("@Reason", DG.Item(6, n).Value.ToString)
                cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
                cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                n = n + 1
            Loop
        Catch ex As Exception
            ' After any failure the print form is not opened, and rows inserted before the failure
            ' stay in the table.
            Cls_Other_Functions.LocalizedMsgBox(ex.Message)
            Exit Sub
        Finally
            con.Close()
        End Try
        ' This runs only when the copy succeeds.
        Frm_Print_Adjustments.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
