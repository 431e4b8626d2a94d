' Maintains the Setup_Stone_Treatment table from one form: entries can be added, renamed and
' soft-deleted, and the live ones are shown in the DG grid. All handlers share one connection and
' the sql, cmd and adp fields, opening and closing the connection around each command. load_grid
' refills the grid with rows whose delete flag is '0' and clears the text box, and every add,
' update and delete ends by calling it. Clicking a grid row copies its name into T_Stone_Treatment
' and shows Update and Delete, which then act on that row's ID.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Setup_Stone_Treatment
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Setup_Stone_Treatment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection()
        ' The connection string is taken by position as the first appSettings entry, not by key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Call load_grid()
    End Sub
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        Try
            ' Only an exactly empty string is rejected, so a value of spaces passes.
            If T_Stone_Treatment.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Value can not be Empty", MsgBoxStyle.Information, "")
            Else
                ' The duplicate check is an exact match among rows not soft-deleted, so a name
                ' that exists only on a deleted row can be added again.
                sql = " select count(ID) FROM Setup_Stone_Treatment where Stone_Treatment=@Stone_Treatment and delete_flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Stone_Treatment", T_Stone_Treatment.Text.ToString)
                adp = New SqlDataAdapter(cmd)
                Dim dt As DataTable = New DataTable()
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                ' The count goes through the DG1 grid and is read back from its first cell; a
                ' result of 1 gives var "1", which blocks the insert.
                DG1.DataSource = dt
                Dim var As String = DG1.Rows(0).Cells(0).Value.ToString()
                ' Any count other than 0 blocks the insert.
                If var <> "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Treatment Already Exists!", MsgBoxStyle.Information, "")
                Else
                    sql = "insert into Setup_Stone_Treatment (Stone_Treatment,Delete_Flag) values (@Stone_Treatment,'0')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Stone_Treatment", T_Stone_Treatment.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
                    Call load_grid()
                End If
            End If

        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            ' Closes the shared connection if an exception left it open; closing an already closed
            ' SqlConnection does not throw.
            con.Close()
        End Try
    End Sub
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        ' The confirmation comes before validation; answering No skips straight to the reload at
        ' the end.
        Dim question As Object = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !")
        If question = vbYes Then
            Try
                If T_Stone_Treatment.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Value can not be Empty", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                ' Excluding the row's own ID lets an entry be saved under its current name, while
                ' a name used by another live row blocks the update.
                sql = " select count(ID) FROM Setup_Stone_Treatment where Stone_Treatment=@Stone_Treatment and delete_flag='0' and ID<>@ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Stone_Treatment", T_Stone_Treatment.Text)
                ' ID is read from grid column 1 of the selected row; with no selected row this
                ' throws and the Catch shows the message.
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim count As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If count > 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("Treatment Already Exists!", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                sql = "Update Setup_Stone_Treatment set Stone_Treatment=@Stone_Treatment where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Stone_Treatment", T_Stone_Treatment.Text)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' Column 2 still holds the name from before the update because the grid is not
                ' reloaded yet; when it differs, every row with the old name is renamed, with no
                ' delete-flag filter, so soft-deleted rows with that name change too.
                If Not T_Stone_Treatment.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString Then
                    sql = "Update Setup_Stone_Treatment set Stone_Treatment=@Stone_Treatment
            where Stone_Treatment= @Old_Stone_Treatment"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Stone_Treatment", T_Stone_Treatment.Text)
                    cmd.Parameters.AddWithValue("@Old_Stone_Treatment", DG.Item(2, DG.SelectedRows(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If
            Catch ex As Exception
                con.Close()
                Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
            End Try
        End If
        ' Runs whether the answer was Yes or No, clearing the text box and hiding the row buttons.
        Call load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim question As Object = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Delete !")
            If question = vbYes Then
                ' The row is only flagged '1' with the time and user, so it leaves the grid but
                ' stays in the table.
                sql = " Update Setup_Stone_Treatment set Delete_Flag='1',Delete_Date=@Delete_Date,Delete_User= @Delete_User  where id= @ID"
                cmd = New SqlCommand(sql, con)
                ' The date is stored as text from CStr(Now), so its format follows the current
                ' culture.
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch
        Finally
            ' Any error, such as no selected row, is dropped by the empty Catch; the connection is
            ' then closed and the grid reloaded as after a successful delete.
            con.Close()
        End Try
        Call load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub


    Public Sub load_grid()
        ' Lists only rows not soft-deleted, in ascending ID order.
        sql = " select ID, Stone_Treatment FROM Setup_Stone_Treatment where delete_Flag ='0' order by ID ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)

        con.Close()
        DG.DataSource = dt
        ' Hides column 1, the ID column that update and delete read.
        DG.Columns(1).Visible = False
        T_Stone_Treatment.Clear()
        T_Stone_Treatment.Focus()

    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click on the grid's last row is ignored and leaves the buttons and text box unchanged.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        Else
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Stone_Treatment.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub

    Private Sub T_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Stone_Treatment.KeyPress
        ' Character code 39 is the apostrophe; marking the key handled keeps it out of the text
        ' box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False

        End If
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub Frm_Setup_Stone_Treatment_Load_1(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
