' Maintains a list of countries and their VAT percentages in Setup_Country_Map, showing only rows
' whose delete_flag is '0' in the grid DG. All handlers share one SqlConnection built on load and
' open and close it around each command, while the sql, cmd and adp fields are overwritten by
' whichever handler runs. Adding a country first counts active rows with the same name and inserts
' only when none exist. Clicking a grid row copies it into the text boxes and reveals Update and
' Delete, which act on the ID read from grid column index 1 of the selected row.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Setup_Country_Mapping
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim A_ID As String
    Private Sub Frm_Setup_Country_Mapping_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection()
        ' The connection string is taken by position as the first appSettings entry, so reordering
        ' the configuration keys points the form at a different value.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
        T_Country.Focus()
    End Sub
    ''' <summary>
    ''' Rebinds DG to a fresh table each time, so callers run it after every insert, update or
    ''' delete to show the current active rows sorted by country.
    ''' </summary>
    Sub load_grid()
        sql = " select ID,Country,VAT  FROM Setup_Country_Map where delete_flag='0' 
             order by Country asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' The handlers read ID from index 1 and country and VAT from indexes 2 and 3, so they
        ' expect one grid column before the three selected fields.
        DG.Columns(1).Visible = False
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If T_Country.Text = "" Then
                LocalizedMsgBox("Country is Mandatory", vbInformation, "")
            ElseIf T_VAT.Text = "" Then
                LocalizedMsgBox("VAT % is Mandatory", vbInformation, "")
            Else
                ' Soft-deleted rows are excluded from the count, so a country that was deleted can
                ' be added again as a new row.
                sql = " select count(Country)FROM Setup_Country_Map where Country=@Country and delete_flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Country", T_Country.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable()
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG1.DataSource = dt
                ' The count comes back through the helper grid DG1 as text in its first cell, for
                ' example "0" when no active row has the name, which lets the insert go ahead.
                Dim Pre_Count As String = DG1.Item(0, 0).Value.ToString()
                If Pre_Count <> "0" Then
                    LocalizedMsgBox("Country Already Exists!", vbInformation, "")
                Else
                    sql = "insert into Setup_Country_Map (Country,VAT,Delete_Flag) values (@Country,@VAT,'0')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Country", T_Country.Text)
                    ' VAT is sent as the typed text; the key filter on T_VAT limits it to digits
                    ' and at most one dot.
                    cmd.Parameters.AddWithValue("@VAT", T_VAT.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    LocalizedMsgBox("Entry successfully Saved", vbInformation, "")
                    load_grid()
                    T_Country.Clear()
                    T_Country.Focus()
                    T_VAT.Clear()
                End If
            End If
        Catch ex As Exception
            LocalizedMsgBox(ex.Message, vbCritical, "")
        Finally
            ' Closing here also covers failures between Open and Close above; calling Close on an
            ' already closed connection does not throw.
            con.Close()
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            ' vbDefaultButton2 makes No the default, so pressing Enter cancels.
            Dim Result = LocalizedMsgBox("Are you sure you want to Update the selected Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Update !")
            If Result = vbYes Then
                If T_Country.Text = "" Then
                    LocalizedMsgBox("Country is Mandatory", vbInformation, "")
                ElseIf T_VAT.Text = "" Then
                    LocalizedMsgBox("VAT % is Mandatory", vbInformation, "")
                Else
                    ' Excluding the row's own ID lets an entry keep its current name while only
                    ' its VAT changes.
                    cmd = New SqlCommand(" select count(Country)FROM Setup_Country_Map where Country=@Country and delete_flag='0' and ID<>@ID ", con)
                    cmd.Parameters.AddWithValue("@Country", T_Country.Text)
                    ' With no selected row, SelectedRows(0) throws, and the catch below reports
                    ' the message instead.
                    cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                    con.Open()
                    Dim Pre_Count As Integer = CInt(cmd.ExecuteScalar())
                    con.Close()
                    If Pre_Count <> 0 Then
                        LocalizedMsgBox("Country Already Exists!", vbInformation, "")
                        Exit Sub
                    End If
                    sql = "Update Setup_Country_Map set Country=@Country ,VAT =@VAT
                     where ID= @ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Country", T_Country.Text)
                    cmd.Parameters.AddWithValue("@VAT", T_VAT.Text)
                    cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    ' The reload and the clearing of the fields run only after a successful update.
                    load_grid()
                    T_Country.Clear()
                    T_VAT.Clear()
                    T_Country.Focus()
                    ' Both buttons stay hidden until another row is clicked, so no update or
                    ' delete can target the row that was just saved.
                    B_Delete.Visible = False
                    B_Update.Visible = False
                End If
            End If
        Catch ex As Exception
            con.Close()
            LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub T_Credit_Card_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Country.KeyPress
        ' Character code 39 is the apostrophe; it is dropped from the country box and every other
        ' key passes.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicks while the last grid row is selected are ignored, and a failure while copying
        ' values is swallowed, leaving the buttons visible.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            Try
                B_Delete.Visible = True
                B_Update.Visible = True
                T_Country.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString()
                T_VAT.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString()
            Catch

            End Try

        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub
    Private Sub T_Rate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_VAT.KeyPress
        ' Accepts digits, backspace (8) and the dot (46); a dot is rejected once one is present,
        ' so typing "." after "12.5" is ignored.
        If (Char.IsNumber(e.KeyChar)) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_VAT.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim Result = LocalizedMsgBox("Are you sure you want to Delete the  Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !")
            If Result = vbYes Then
                ' Rows are never removed, only flagged '1' with a deletion time and user, which
                ' drops them from load_grid and from the duplicate checks.
                sql = " Update Setup_Country_Map set delete_flag='1',delete_date=@DeleteDate,delete_user =@DeleteUser  where ID= @ID"
                cmd = New SqlCommand(sql, con)
                ' The time is stored as text in the current culture's date format.
                cmd.Parameters.AddWithValue("@DeleteDate", CStr(Now))
                ' The user name is read from the login form's text box and upper-cased.
                cmd.Parameters.AddWithValue("@DeleteUser", Frm_Login.T_USER.Text.ToUpper())
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            LocalizedMsgBox(ex.Message, vbCritical, "")
            ' Leaving here skips the reload, so after a failure the fields and buttons keep their
            ' current state.
            Exit Sub
        End Try
        ' Runs even when the user answers No.
        load_grid()
        T_Country.Clear()
        T_VAT.Clear()
        T_Country.Focus()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub T_VAT_TextChanged(sender As Object, e As EventArgs) Handles T_VAT.TextChanged

    End Sub
End Class
