' Maintains the list of quotes stored in the Display_Quote2 table. Adding, renaming and deleting
' entries each run parameterised SQL over one shared connection, which is opened and closed around
' every command. After each change, load_grid reloads the sorted list into the grid and resets the
' input box. The form's Load handler must run first, because it creates that connection. Picking a
' grid row copies its quote into the box and reveals the Update and Delete buttons.
Imports System.Data.SqlClient

Public Class Frm_Setup_Quote_Management2
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Adds the typed quote. It rejects empty text, then counts matching rows, and inserts and
    ''' reloads only when that count is zero.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If T_Quote.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Quote can not be Empty",
                               MsgBoxStyle.Information, "")
                Return
            End If
            sql = " select count(*) " &
                    "FROM Display_Quote2 where Quote=@Quote "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Quote", T_Quote.Text.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG1.DataSource = dt
            ' DG1 is a hidden grid holding the single count cell; a count other than "0" means the quote
            ' is already stored.
            Dim x = DG1(0, 0).Value.ToString()
            If x <> "0" Then
                Cls_Other_Functions.LocalizedMsgBox("Quote Already Exists!",
                                                MsgBoxStyle.Information, "")
                Return
            End If
            sql = "insert into Display_Quote2 (Quote) values" _
                & " (@Quote)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Quote", T_Quote.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved",
                            MsgBoxStyle.Information, "")
            load_grid()
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            ' This also runs after the early Returns, so the connection is never left open by this
            ' handler.
            con.Close()
        End Try

    End Sub

    Private Sub Frm_Setup_Quote_Management2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string comes from the first appSettings entry (index 0), whatever its key
        ' is.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        ' The grid loads only after the connection exists, since load_grid uses it.
        load_grid()
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim msg, stl, title, reply
            msg = "Are you sure you want to Update the Quote Entry ?"  ' Define message.
            ' DefaultButton2 makes No the default answer, so pressing Enter does not confirm the
            ' update.
            stl = MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo + MsgBoxStyle.Critical   ' Define buttons.
            title = "Confirm Update !"    ' Define title.
            reply = Cls_Other_Functions.LocalizedMsgBox(msg, CType(stl, MsgBoxStyle), CStr(title))
            If reply = MsgBoxResult.Yes Then
                If T_Quote.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Quote can not be Empty",
                               MsgBoxStyle.Information, "")
                    Return
                End If
                ' The old text is excluded so the entry doesn't count against itself. Example:
                ' renaming "A" to "A" counts rows with Quote='A' and Quote<>'A', which gives 0, so
                ' the update goes ahead.
                cmd = New SqlCommand(" select count(*) FROM Display_Quote2 where Quote=@Quote and Quote<>@OldQuote ", con)
                cmd.Parameters.AddWithValue("@Quote", T_Quote.Text)
                ' If no row is selected, SelectedRows(0) raises an error. The Catch below reports
                ' it and the update is skipped.
                cmd.Parameters.AddWithValue("@OldQuote", DG(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim x = cmd.ExecuteScalar().ToString()
                con.Close()
                If x <> "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Quote Already Exists!",
                                                MsgBoxStyle.Information, "")
                    Return
                End If
                sql = "Update Display_Quote2 set Quote=@Quote where" _
                    & " Quote= @OldQuote"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Quote", T_Quote.Text)
                cmd.Parameters.AddWithValue("@OldQuote", DG(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            ' The connection is closed here because a failure can leave it open. This handler has
            ' no Finally block.
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' This runs even after No or an error (not when a quote check stops the update); it clears
        ' the box, and hiding the buttons requires a fresh pick before the next change.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim msg, stl, title, reply
            msg = "Are you sure you want to Delete the Quote Entry ?"  ' Define message.
            stl = MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo + MsgBoxStyle.Critical   ' Define buttons.
            title = "Confirm Delete !"    ' Define title.
            reply = Cls_Other_Functions.LocalizedMsgBox(msg, CType(stl, MsgBoxStyle), CStr(title))
            If reply = MsgBoxResult.Yes Then
                ' This removes every row whose text equals the selected row's quote, not just one
                ' record.
                sql = " Delete Display_Quote2  where Quote= @Quote"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Quote", DG(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    ''' <summary>
    ''' Rebinds the grid to all quotes in ascending order, then empties and focuses the input box.
    ''' The Finally closes the connection even when the query fails. The error still reaches the
    ''' caller, and only the click handlers catch it.
    ''' </summary>
    Sub load_grid()
        sql = " select Quote as [Quote] " &
              "FROM Display_Quote2 order by Quote ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable()
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        ' Because of this, each add, update or delete leaves the box blank for the next entry.
        T_Quote.Clear()
        T_Quote.Focus()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
    Private Sub T_Quote_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Quote.KeyPress
        ' Character code 39 is the apostrophe, so this key is swallowed and never reaches the box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
            Exit Sub
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click in the grid's last row is ignored and leaves the buttons as they were.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If
        B_Delete.Visible = True
        B_Update.Visible = True
        ' The quote is read from column index 1 of the selected row. Update and Delete use that
        ' same cell to find the stored entry.
        T_Quote.Text = DG(1, DG.SelectedRows(0).Index).Value.ToString
    End Sub
End Class
