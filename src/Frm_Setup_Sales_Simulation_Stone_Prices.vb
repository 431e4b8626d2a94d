' Maintains the Stone_Ranging_Prices table, whose rows each hold a stone name and thirteen range
' values, through a grid and a set of text boxes. Load builds the shared connection and calls
' load_grid, which fills the grid and clears the inputs. The database methods then reuse that
' connection, opening and closing it around each command. Picking a grid row copies its values
' into the text boxes and shows Update and Delete, while Button1 inserts the typed values as a new
' row. Insert and update first count rows with the same name and stop if any exist, and each
' completed write reloads the grid.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Setup_Sales_Simulation_Stone_Prices

    ''' <summary>
    ''' Shared by the database methods; each one sets sql and cmd afresh before use, so values left
    ''' by an earlier call are never read.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created in the Load handler and kept closed between operations; each method opens it only
    ''' around its own command.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    ''' <summary>
    ''' Adds a new row: it rejects an empty name, then a name already in the table, then inserts all
    ''' thirteen range texts exactly as typed, with no check on their content.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If T_Stone_Name.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Stone Name can not be Empty", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        sql = " select count(ID) FROM Stone_Ranging_Prices
                where Stone_Name=@Stone_Name "
        cmd = New SqlCommand(sql, con)
        ' The name is sent as a parameter, so quotes or other characters in it cannot change the
        ' query text.
        cmd.Parameters.Add("@Stone_Name", SqlDbType.NVarChar).Value = T_Stone_Name.Text.ToString()
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' The count is passed through the DG1 grid and read back from its first cell; for example,
        ' two existing rows with the same name give "2", which is not "0", so the insert stops.
        DG1.DataSource = dt
        Dim cod As String
        cod = DG1.Item(0, 0).Value.ToString()
        ' Any count other than 0 stops the insert.
        If cod <> "0" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Stone Name Already Exists!", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        sql = "insert into Stone_Ranging_Prices (Stone_Name, Range1, Range2, 
                            Range3, Range4, Range5, Range6, Range7, Range8,
                            Range9, Range10, Range11, Range12, Range13
) values
        (@Stone_Name, @Range1, @Range2, @Range3, @Range4, @Range5, @Range6, @Range7, 
                    @Range8, @Range9, @Range10, @Range11, @Range12, @Range13
)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Stone_Name", SqlDbType.VarChar).Value = T_Stone_Name.Text
        cmd.Parameters.Add("@Range1", SqlDbType.VarChar).Value = T_Range1.Text
        cmd.Parameters.Add("@Range2", SqlDbType.VarChar).Value = T_Range2.Text
        cmd.Parameters.Add("@Range3", SqlDbType.VarChar).Value = T_Range3.Text
        cmd.Parameters.Add("@Range4", SqlDbType.VarChar).Value = T_Range4.Text
        cmd.Parameters.Add("@Range5", SqlDbType.VarChar).Value = T_Range5.Text
        cmd.Parameters.Add("@Range6", SqlDbType.VarChar).Value = T_Range6.Text
        cmd.Parameters.Add("@Range7", SqlDbType.VarChar).Value = T_Range7.Text
        cmd.Parameters.Add("@Range8", SqlDbType.VarChar).Value = T_Range8.Text
        cmd.Parameters.Add("@Range9", SqlDbType.VarChar).Value = T_Range9.Text
        cmd.Parameters.Add("@Range10", SqlDbType.VarChar).Value = T_Range10.Text
        cmd.Parameters.Add("@Range11", SqlDbType.VarChar).Value = T_Range11.Text
        cmd.Parameters.Add("@Range12", SqlDbType.VarChar).Value = T_Range12.Text
        cmd.Parameters.Add("@Range13", SqlDbType.VarChar).Value = T_Range13.Text
        ' Finally closes the connection even if the insert throws; the exception still propagates,
        ' so the success message and reload are skipped.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
        load_grid()
    End Sub

    Private Sub Frm_Setup_Sales_Simulation_Stone_Prices_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, My.Forms.Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection()
        ' Get(0) takes the first appSettings entry by position, so the order of entries in the
        ' configuration file decides which connection string is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub

    ''' <summary>
    ''' Overwrites the selected row after a Yes answer; the duplicate-name check excludes that row's
    ''' own ID, so saving a row under its unchanged name passes.
    ''' </summary>
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click

        Dim msg, style, title, response
        msg = "Are you sure you want to Update the Color Entry ?"    ' Define message.
        ' vbDefaultButton2 makes No the default button, so pressing Enter declines the update.
        style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
        title = "Confirm Update !"    ' Define title.
        response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)
        If response = vbYes Then    ' User chose Yes.
            If T_Stone_Name.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Stone Name can not be Empty", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            sql = " select count(ID) FROM Stone_Ranging_Prices
                where Stone_Name=@Stone_Name and ID<>@ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Stone_Name", SqlDbType.NVarChar).Value = T_Stone_Name.Text
            ' The ID is read from the hidden ID column of the selected grid row, so a row must be
            ' selected for this line to succeed.
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString
            con.Open()
            ' ExecuteScalar returns the single count value directly, so no grid is needed here as
            ' it is in the insert path.
            Dim cnt As Integer = CInt(cmd.ExecuteScalar())
            con.Close()
            If cnt <> 0 Then
                Call Cls_Other_Functions.LocalizedMsgBox("Stone Name Already Exists!", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            sql = "Update Stone_Ranging_Prices set Stone_Name=@Stone_Name,Range1=@Range1
                                        ,Range2=@Range2
                                        ,Range3=@Range3
                                        ,Range4=@Range4
                                        ,Range5=@Range5
                                        ,Range6=@Range6
                                        ,Range7=@Range7
                                        ,Range8=@Range8
                                        ,Range9=@Range9
                                        ,Range10=@Range10
                                        ,Range11=@Range11
                                        ,Range12=@Range12
                                        ,Range13=@Range13
                where ID= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Stone_Name", SqlDbType.VarChar).Value = T_Stone_Name.Text
            cmd.Parameters.Add("@Range1", SqlDbType.VarChar).Value = T_Range1.Text
            cmd.Parameters.Add("@Range2", SqlDbType.VarChar).Value = T_Range2.Text
            cmd.Parameters.Add("@Range3", SqlDbType.VarChar).Value = T_Range3.Text
            cmd.Parameters.Add("@Range4", SqlDbType.VarChar).Value = T_Range4.Text
            cmd.Parameters.Add("@Range5", SqlDbType.VarChar).Value = T_Range5.Text
            cmd.Parameters.Add("@Range6", SqlDbType.VarChar).Value = T_Range6.Text
            cmd.Parameters.Add("@Range7", SqlDbType.VarChar).Value = T_Range7.Text
            cmd.Parameters.Add("@Range8", SqlDbType.VarChar).Value = T_Range8.Text
            cmd.Parameters.Add("@Range9", SqlDbType.VarChar).Value = T_Range9.Text
            cmd.Parameters.Add("@Range10", SqlDbType.VarChar).Value = T_Range10.Text
            cmd.Parameters.Add("@Range11", SqlDbType.VarChar).Value = T_Range11.Text
            cmd.Parameters.Add("@Range12", SqlDbType.VarChar).Value = T_Range12.Text
            cmd.Parameters.Add("@Range13", SqlDbType.VarChar).Value = T_Range13.Text
            ' SqlClient binds parameters by name, so adding @ID last does not matter even though
            ' it appears only in the WHERE clause.
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
        End If
        ' Runs for both Yes and No (not when a name check stops the update), so answering No also
        ' clears the fields and returns the form to add mode.
        load_grid()
        ' Hiding both buttons means they become usable again only after a row is picked in the
        ' grid.
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    ''' <summary>
    ''' Deletes the selected row after a Yes answer; the outer Try swallows any exception, so the
    ''' grid reloads and the buttons hide whether or not the delete ran.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim msg, style, title, response
            msg = "Are you sure you want to Delete the selected Entry ?"    ' Define message.
            style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
            title = "Confirm Delete !"    ' Define title.
            response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)
            If response = vbYes Then    ' User chose Yes.
                sql = " Delete Stone_Ranging_Prices  where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString
                con.Open()
                Try
                    cmd.ExecuteNonQuery()
                Finally
                    con.Close()
                End Try
            End If
        Catch ex As Exception
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    ''' <summary>
    ''' Refills the grid with all rows sorted by name, then returns the form to add mode by clearing
    ''' every text box and focusing the name box, which is why each write ends by calling it.
    ''' </summary>
    Sub load_grid()
        sql = " select ID, Stone_Name, Range1, Range2, Range3, Range4, Range5, 
                Range6, Range7, Range8, Range9, Range10, Range11, Range12, Range13
                FROM     Stone_Ranging_Prices
                    Order by Stone_Name asc"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' ID stays in the data source even though it is hidden, because update and delete read it
        ' from the selected row.
        DG.Columns("ID").Visible = False

        Call T_Range1.Clear()
        Call T_Range2.Clear()
        Call T_Range3.Clear()
        Call T_Range4.Clear()
        Call T_Range5.Clear()
        Call T_Range6.Clear()
        Call T_Range7.Clear()
        Call T_Range8.Clear()
        Call T_Range9.Clear()
        Call T_Range10.Clear()
        Call T_Range11.Clear()
        Call T_Range12.Clear()
        Call T_Range13.Clear()
        Call T_Stone_Name.Clear()

        Call T_Stone_Name.Focus()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Call Me.Close()
    End Sub

    ''' <summary>
    ''' Discards the apostrophe key (character code 39) typed into the name box; text pasted into
    ''' the box does not pass through this handler.
    ''' </summary>
    Private Sub T_Color_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Stone_Name.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected row into the text boxes and shows Update and Delete, which the update
    ''' and delete handlers hide again; nothing happens when the grid's last row is the selected
    ''' one.
    ''' </summary>
    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            ' Each cell goes through ToString, so a database NULL appears as an empty box and is
            ' saved back as an empty string on update.
            T_Stone_Name.Text = DG.Item("Stone_Name", DG.SelectedRows(0).Index).Value.ToString
            T_Range1.Text = DG.Item("Range1", DG.SelectedRows(0).Index).Value.ToString
            T_Range2.Text = DG.Item("Range2", DG.SelectedRows(0).Index).Value.ToString
            T_Range3.Text = DG.Item("Range3", DG.SelectedRows(0).Index).Value.ToString
            T_Range4.Text = DG.Item("Range4", DG.SelectedRows(0).Index).Value.ToString
            T_Range5.Text = DG.Item("Range5", DG.SelectedRows(0).Index).Value.ToString
            T_Range6.Text = DG.Item("Range6", DG.SelectedRows(0).Index).Value.ToString
            T_Range7.Text = DG.Item("Range7", DG.SelectedRows(0).Index).Value.ToString
            T_Range8.Text = DG.Item("Range8", DG.SelectedRows(0).Index).Value.ToString
            T_Range9.Text = DG.Item("Range9", DG.SelectedRows(0).Index).Value.ToString
            T_Range10.Text = DG.Item("Range10", DG.SelectedRows(0).Index).Value.ToString
            T_Range11.Text = DG.Item("Range11", DG.SelectedRows(0).Index).Value.ToString
            T_Range12.Text = DG.Item("Range12", DG.SelectedRows(0).Index).Value.ToString
            T_Range13.Text = DG.Item("Range13", DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub
End Class
