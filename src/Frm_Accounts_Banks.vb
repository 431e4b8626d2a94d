' Lists, adds, renames and soft-deletes rows of Setup_Accounts through a grid and a name text box.
' Load builds the shared connection and fills the grid. A grid click copies the selected row into
' the text boxes and shows the Update and Delete buttons. Each edit handler runs one parameterised
' statement, then calls load_grid and hides those buttons again, so the next edit needs a fresh
' grid click.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Accounts_Banks
    ''' <summary>
    ''' The handlers all reuse these fields; con is created once in Load and is opened and closed
    ''' around each statement.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    Private Sub Frm_Accounts_Banks_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection()
        ' The connection string is the first appSettings entry. It must be set before load_grid,
        ' which opens con.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub
    ''' <summary>
    ''' Rebinds DG to a new DataTable of rows whose delete_flag is '0', ordered by ID, then clears
    ''' both text boxes and focuses the name box. Every edit path ends here so the grid shows the
    ''' change.
    ''' </summary>
    Sub load_grid()
        sql = " select  ID, Account, Balance FROM Setup_Accounts where delete_flag ='0' order by ID ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim ds As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds)
        con.Close()
        DG.DataSource = ds
        T_ID.Clear()
        T_Name.Clear()
        T_Name.Focus()
    End Sub
    ''' <summary>
    ''' This runs the same confirm-then-update as Button2_Click, but any exception is discarded and
    ''' the grid is reloaded anyway.
    ''' </summary>
    Private Sub B_Update_Click(sender As Object, e As EventArgs)
        Try
            Dim result = LocalizedMsgBox("Are you sure you want to Update the Size Entry ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Update !")
            If result = MsgBoxResult.Yes Then
                sql = "Update Setup_Accounts set Account=@Account where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Account", T_Name.Text)
                ' The key comes from grid column index 1 of the first selected row, sent as text,
                ' so a row must be selected.
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    Private Sub B_Delete_Click(sender As Object, e As EventArgs)
        Try
            Dim result = LocalizedMsgBox("Are you sure you want to Delete the Category Entry ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Delete !")
            If result = MsgBoxResult.Yes Then
                ' This is a soft delete: the row stays in the table, and setting the flag to '1'
                ' drops it from load_grid's filter.
                sql = " update Setup_Accounts set delete_Flag='1',delete_user=@User,delete_date=@Date  where id=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
                ' The delete date is stored as text built from Now, so its format follows the
                ' current culture.
                cmd.Parameters.AddWithValue("@Date", CStr(Now))
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' The grid's last row is skipped. With RowCount 5, selecting index 4 changes nothing,
        ' while indexes 0 to 3 fill the fields and show the buttons.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            ' The name comes from column index 2 and T_ID from column index 1 of the selected row.
            T_Name.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
            T_ID.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub
    Private Sub B_Add_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub B_Add1_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        Try
            ' An empty name stops here with a message, and nothing is inserted.
            If T_Name.Text = "" Then
                LocalizedMsgBox("Account Name is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            Else
                ' New accounts start with Balance '0' and Delete_Flag '0', so load_grid shows them
                ' at once.
                sql = "insert into Setup_Accounts (Account,Balance,Delete_Flag) values (@Account,'0','0')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Account", T_Name.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                load_grid()
                B_Delete.Visible = False
                B_Update.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            ' Finally closes con even if ExecuteNonQuery throws after Open. Closing an already
            ' closed SqlConnection has no effect.
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' On Yes this renames the selected account. On No, or after an error message, it still reloads
    ''' the grid and hides both buttons.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim result = LocalizedMsgBox("Are you sure you want to Update the Size Entry ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Update !")
            If result = MsgBoxResult.Yes Then
                sql = "Update Setup_Accounts set Account=@Account where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Account", T_Name.Text)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            con.Close()
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    ''' <summary>
    ''' This confirms, then soft-deletes the selected account, recording the upper-cased login user
    ''' name and the current time.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim result = LocalizedMsgBox("Are you sure you want to Delete the Category Entry ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Delete !")
            If result = MsgBoxResult.Yes Then
                sql = " update Setup_Accounts set delete_Flag='1',delete_user=@User,delete_date=@Date  where id=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Date", CStr(Now))
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            con.Close()
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub
End Class
