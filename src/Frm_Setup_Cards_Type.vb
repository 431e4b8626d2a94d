' A setup screen for card types, where each card type has a rate and a linked account, stored in
' Setup_Cards_Type and shown in the DG grid. Load fills the account combo from Setup_Accounts and
' then calls load_grid to show active card types joined to their account. Choosing an account or
' clicking a grid row sets A_ID, and the save and update handlers refuse to run without it. Every
' handler shares one SqlConnection and reuses the sql, cmd and adp fields, opening and closing the
' connection around each query. Deleting only sets delete_flag to '1', and every query here
' filters on delete_flag='0'.
Imports System.Data.SqlClient
Public Class Frm_Setup_Cards_Type
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Setup_Accounts ID of the chosen account, set by the combo selection handler or a grid click;
    ''' an empty string means no account has been picked yet.
    ''' </summary>
    Dim A_ID As String


    Private Sub Frm_Setup_Credit_Cards_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is taken by position, as the first appSettings entry, so the entry
        ' order in the config file matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)
        A_ID = ""
        CB_Account.Items.Clear()
        sql = " select Account FROM Setup_Accounts where delete_flag='0' order by id asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        ' ExecuteNonQuery runs the SELECT once and discards the result; the rows come only from
        ' the Fill that follows.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' DG_Temp serves only as a scratch grid for reading query results cell by cell.
        DG_Temp.DataSource = dt
        Try
            Dim i As Integer = 0
            ' Stops at Rows.Count - 1 so the grid's trailing new-row line is skipped: with 3
            ' accounts plus that line, Rows.Count is 4 and rows 0 to 2 are added. If any cell read
            ' fails, the empty Catch ends the fill quietly.
            Do
                CB_Account.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop While (i <> DG_Temp.Rows.Count - 1)
        Catch

        End Try
        load_grid()
    End Sub
    Sub load_grid()
        ' The inner join hides a card type whose account has been soft-deleted, even when the card
        ' type itself is still active.
        sql = " select sc.ID,Card_Type,Rate,Account,A_ID  FROM Setup_Cards_Type Sc,Setup_Accounts SA where sc.delete_flag='0' and sa.delete_flag='0' and Sc.A_ID = Sa.ID order by Card_Type asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' The handlers read grid column 1 as ID, 2 as Card_Type, 3 as Rate, 4 as Account and 5 as
        ' A_ID, one position after the query's order. The ID and A_ID columns are hidden here.
        DG.Columns(1).Visible = False
        DG.Columns(5).Visible = False

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' The checks run in order, and the first failure shows its message and leaves the
            ' handler. The combo text check matters because A_ID is not reset after a save.
            If T_Card_Type.Text = "" Then LocalizedMsgBox("Card Type is Mandatory", vbInformation) : Exit Sub
            If T_Rate.Text = "" Then LocalizedMsgBox("Card Rate is Mandatory", vbInformation) : Exit Sub
            If A_ID = "" OrElse CB_Account.Text = "" Then LocalizedMsgBox("Account is Mandatory", vbInformation) : Exit Sub
            ' Counts active rows that already use this card type name. The count is read back
            ' through a cell of DG1 as a string.
            sql = " select count(Card_Type)FROM Setup_Cards_Type where Card_Type=@Card_Type and delete_flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Card_Type", T_Card_Type.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG1.DataSource = dt1
            Dim count As String = DG1(0, 0).Value.ToString
            If (count <> "0") Then
                LocalizedMsgBox("Card Type Already Exists!", vbInformation)
            Else
                sql = "insert into Setup_Cards_Type (Card_Type,Rate,A_ID,Delete_Flag) values (@Card_Type,@Rate,@A_ID,'0')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Card_Type", T_Card_Type.Text)
                ' Rate is passed as text. The T_Rate key filter limits what can be typed to digits
                ' and one decimal point.
                cmd.Parameters.AddWithValue("@Rate", T_Rate.Text)
                cmd.Parameters.AddWithValue("@A_ID", A_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                LocalizedMsgBox("Entry successfully Saved", vbInformation)
                load_grid()
                T_Card_Type.Clear()
                T_Card_Type.Focus()
                T_Rate.Clear()
                CB_Account.Text = ""
            End If
        Catch ex As Exception
            ' Closes the connection in case the exception was thrown while it was open.
            con.Close()
            LocalizedMsgBox(ex.Message, vbCritical)
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim msg As Object = "Are you sure you want to Update the Card Entry ?"
            ' DefaultButton2 makes No the default button, so pressing Enter does not confirm.
            Dim style As Object = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
            Dim title As Object = "Confirm Update !"
            Dim response As Object = LocalizedMsgBox(msg, style, title)
            If response = MsgBoxResult.Yes Then
                If T_Card_Type.Text = "" Then
                    LocalizedMsgBox("Card Type is Mandatory", vbInformation)
                ElseIf T_Rate.Text = "" Then
                    LocalizedMsgBox("Card Rate is Mandatory", vbInformation)
                ElseIf A_ID = "" Then
                    LocalizedMsgBox("Account is Mandatory", vbInformation)
                Else
                    ' Excludes the row being edited, so saving a card under its own unchanged name
                    ' is not counted as a duplicate.
                    sql = " select count(Card_Type)FROM Setup_Cards_Type where Card_Type=@Card_Type and delete_flag='0' and ID<>@ID "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Card_Type", T_Card_Type.Text)
                    ' Needs a selected grid row. With none, SelectedRows(0) throws and the Catch
                    ' shows the error.
                    cmd.Parameters.AddWithValue("@ID", DG(1, DG.SelectedRows(0).Index).Value.ToString)
                    con.Open()
                    Dim count As String = cmd.ExecuteScalar().ToString
                    con.Close()
                    If (count <> "0") Then LocalizedMsgBox("Card Type Already Exists!", vbInformation) : Exit Sub
                    sql = "Update Setup_Cards_Type set Card_Type=@Card_Type ,rate =@Rate,A_ID=@A_ID where ID= @ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Card_Type", T_Card_Type.Text)
                    cmd.Parameters.AddWithValue("@Rate", T_Rate.Text)
                    cmd.Parameters.AddWithValue("@A_ID", A_ID)
                    cmd.Parameters.AddWithValue("@ID", DG(1, DG.SelectedRows(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If

                ' Runs whenever the user confirms, also after a mandatory-field message (not after
                ' "Already Exists"), so the fields are cleared either way.
                load_grid()
                T_Card_Type.Clear()
                T_Rate.Clear()
                T_Card_Type.Focus()
                CB_Account.Text = ""
                B_Delete.Visible = False
                B_Update.Visible = False

            End If
        Catch ex As Exception
            con.Close()
            LocalizedMsgBox(ex.Message, vbCritical)
        End Try
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim msg As Object = "Are you sure you want to Delete the Credit_Card Entry ?"
            Dim style As Object = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
            Dim title As Object = "Confirm Delete !"
            Dim response As Object = LocalizedMsgBox(msg, style, title)
            If response = MsgBoxResult.Yes Then
                ' This is a soft delete. It records the current time as text and the upper-cased
                ' name from the login form.
                sql = " Update Setup_Cards_Type set delete_flag='1',delete_date=@Delete_Date,delete_user =@Delete_User  where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            LocalizedMsgBox(ex.Message, vbCritical)
        End Try
        ' Runs after the Try whether the user confirmed, declined or hit an error, so the form is
        ' always reset.
        load_grid()
        T_Card_Type.Clear()
        T_Rate.Clear()
        T_Card_Type.Focus()
        CB_Account.Text = ""
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub T_Credit_Card_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Card_Type.KeyPress
        ' Character code 39 is the apostrophe, so it cannot be typed into the card type box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Ignores clicks when the selected row is the grid's last row, which is its empty new-row
        ' line. Read errors from empty cells are swallowed.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            Try
                B_Delete.Visible = True
                B_Update.Visible = True
                T_Card_Type.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                T_Rate.Text = DG(3, DG.SelectedRows(0).Index).Value.ToString
                CB_Account.Text = DG(4, DG.SelectedRows(0).Index).Value.ToString
                ' A_ID is taken straight from the row, so an update works without choosing the
                ' account again.
                A_ID = DG(5, DG.SelectedRows(0).Index).Value.ToString
            Catch
            End Try
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub T_Rate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Rate.KeyPress
        ' Allows digits, backspace (8) and the period (46). A second period is rejected once the
        ' text already contains one.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Rate.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_Account_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Account.SelectedIndexChanged


        ' Looks up the active account by its displayed name. If more than one row matches, the
        ' first row's ID goes into A_ID.
        sql = " Select ID from Setup_accounts where account =@Account and delete_flag ='0'  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Account", CB_Account.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        A_ID = DG_Temp.Item(0, 0).Value.ToString
    End Sub
End Class
