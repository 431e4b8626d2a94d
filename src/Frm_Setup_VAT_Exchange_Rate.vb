' Keeps a table of dated exchange-rate ranges from a form: it saves a new rate, lists rates by a
' start-date window, and flags a chosen row as deleted. Every database method uses the form-level
' connection, command and adapter fields. The connection is created only in the Load handler, so
' each query relies on Load having run first. Each query opens and closes that one connection
' around its own command. After a save or delete, Load_Grid reads the table again so the grid
' shows the change.
Imports System.Data.SqlClient

Public Class Frm_Setup_VAT_Exchange_Rate
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub

    ''' <summary>
    ''' Saves only when no live row contains the From date or starts on or after it. A row holding
    ''' the date whose End_Date is 01-Jan-2999 is left out of that count, so it can be cut short
    ''' instead of blocking the save.
    ''' </summary>
    Private Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click
        If T_Rate.Text = "" Then
            LocalizedMsgBox("Rate is Mandatory")
            Exit Sub
        End If
        'check if we have a rangerate in the current date
        sql = " select count(ID) FROM 
            Setup_VAT_Exchange_Rate where  delete_Flag='0' and 
            ((@From between Start_Date and End_Date and End_Date <> '01-Jan-2999') or 
(Start_Date >=@From) )"


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_Date_From.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt6 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt6)
        con.Close()

        ' The count is the single value in row 0. For example, an open-ended row starting 1-Jan
        ' with From set to 1-Mar matches neither condition, so the count is 0 and the save goes
        ' ahead.
        If dt6.Rows(0).ItemArray(0) > 0 Then
            LocalizedMsgBox("Exchange Rate Already Exists at this date Range !", MsgBoxStyle.Information, "")
        Else
            ' A live row ending more than a year after today is treated as the open-ended one, and
            ' only the first such row returned is trimmed.
            sql = " select ID FROM Setup_VAT_Exchange_Rate where End_Date > @EndLimit and delete_Flag='0'"


            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@EndLimit", CStr(Today.AddDays(365)))
            adp = New SqlDataAdapter(cmd)
            Dim dt9 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt9)
            con.Close()
            If dt9.Rows.Count > 0 Then
                If dt9.Rows(0).ItemArray(0) > 0 Then
                    'claw back the previous record
                    sql = "Update Setup_VAT_Exchange_Rate set End_Date = @NewEnd
                Where ID=@ID "

                    cmd = New SqlCommand(sql, con)
                    ' The previous row ends the day before the new start, so From 10-Mar gives an
                    ' end of 9-Mar and the two ranges meet without overlapping.
                    cmd.Parameters.AddWithValue("@NewEnd", CStr(CDate(DTP_Date_From.Text).AddDays(-1)))
                    cmd.Parameters.AddWithValue("@ID", dt9.Rows(0).ItemArray(0).ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If
            End If

            ' A To date already in the past gives a closed range. Otherwise the To value is
            ' ignored and the row is stored open-ended.
            If CDate(DTP_Date_To.Text) < Today Then
                sql = "insert into Setup_VAT_Exchange_Rate (Start_Date,End_Date,Rate,Delete_Flag) values 
                (@From,@To,@Rate,'0')"
            Else
                sql = "insert into Setup_VAT_Exchange_Rate (Start_Date,End_Date,Rate,Delete_Flag) values 
                (@From,'01-Jan-2999',@Rate,'0')"
            End If


            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@From", DTP_Date_From.Text)
            cmd.Parameters.AddWithValue("@To", DTP_Date_To.Text)
            cmd.Parameters.AddWithValue("@Rate", T_Rate.Text)
            con.Open()
            ' Finally closes the connection even if the insert throws. The exception still
            ' propagates, so the success message and refresh are skipped.
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try

            LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
            Call Load_Grid()
        End If

    End Sub
    ''' <summary>
    ''' Filters on Start_Date only. The appended times cover the whole of both end days. ID is
    ''' loaded but hidden because the delete handler reads it.
    ''' </summary>
    Sub Load_Grid()
        sql = " select ID,Start_Date,End_Date,Rate FROM Setup_VAT_Exchange_Rate 
            Where Delete_Flag='0' and Start_Date between @SFrom 
            and @STo
                  order by ID ASC "


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@SFrom", DTP_S_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@STo", DTP_S_To.Text & " 11:59:59 PM")
        adp = New SqlDataAdapter(cmd)
        Dim dt5 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt5)
        con.Close()
        DG.DataSource = dt5
        DG.Columns("ID").Visible = False
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Call Load_Grid()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Header clicks and clicks outside Column1 are ignored.
        If e.RowIndex < 0 OrElse DG.Columns(e.ColumnIndex).Name <> "Column1" Then
            Exit Sub
        End If
        Dim question = "Are you sure you want to Delete the Selected Entry ?"
        Dim criticality = 276
        Dim title = "Confirm Delete !"
        Dim response = LocalizedMsgBox(question, criticality, title)
        If response = MsgBoxResult.Yes Then

            ' The row stays in the table with its deleting user and time. The grid query and both
            ' save checks filter on the delete flag, so the row drops out of all of them.
            sql = " update Setup_VAT_Exchange_Rate set delete_Flag='1',
                delete_user=@User,delete_date=@DelDate 
                    where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@DelDate", CStr(Now()))
            ' The ID comes from the grid's first selected row.
            cmd.Parameters.AddWithValue("@ID", DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Call Load_Grid()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub Frm_Setup_Exchange_Rate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        ' The search window opens at 2000 and ends at DTP_S_To's value, so the first listing
        ' covers every row starting in that span.
        DTP_S_From.Value = #1/1/2000#
        Call Load_Grid()

    End Sub
End Class
