' Maintains the Setup_Size table of item sizes through a form with a grid and a textbox. Loading
' the form builds one shared connection from the first appSettings entry and fills the grid.
' Adding, updating and deleting each open that connection for a single operation, close it in a
' Finally block and then call load_grid to refresh. Update and delete act on the size in the
' grid's selected row. A content click copies that size into the textbox and shows the update and
' delete buttons, and both handlers hide those buttons again afterwards.
Imports System.Data.SqlClient
Public Class Frm_Setup_Size
    ''' <summary>
    ''' Every handler shares the query text, command and adapter and replaces them for each
    ''' operation; only con persists, and the load handler must create it before any other method
    ''' runs.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Setup_Size_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' AppSettings.Get(0) reads the first appSettings key by position, so the connection string
        ' must stay the first entry.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub
    ''' <summary>
    ''' Reloads all sizes in ascending order under the column heading SIZE, then clears and focuses
    ''' the textbox so the next entry starts empty; each add, update and delete calls it afterwards.
    ''' </summary>
    Public Sub load_grid()
        sql = " select Item_Size as [SIZE] FROM Setup_Size order by Item_Size ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            ' Closes the connection even when the query fails, so the next handler's Open call
            ' does not find it already open.
            con.Close()
        End Try
        DG.DataSource = dt
        T_Size.Clear()
        T_Size.Focus()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' Only a fully empty textbox is rejected; spaces pass the check and are stored as
            ' typed.
            If T_Size.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Size can not be Empty", MsgBoxStyle.Information, "")
            Else
                ' Counts exact matches on Item_Size before inserting, so a size already present is
                ' not added again.
                sql = " select count(ID)FROM Setup_Size where Item_Size=@Size "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Size", T_Size.Text.ToString)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG1.DataSource = dt
                ' The count comes back as a one-cell table shown in the hidden DG1 grid; any
                ' text other than "0" is treated as an existing size.
                Dim res = DG1.Item(0, 0).Value.ToString
                If res <> "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Size Already Exists!", MsgBoxStyle.Information, "")
                Else
                    sql = "insert into Setup_Size (Item_Size) values (@Size)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Size", T_Size.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
                    load_grid()
                End If 'add successfully  
            End If
        Catch ex As Exception 'catch error
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            ' Closes the connection if an exception was raised while it was open.
            con.Close()
        End Try
    End Sub


    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Dim R As Object
        Try
            R = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Size Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Update !") 'ask for confirm
            If R = MsgBoxResult.Yes AndAlso T_Size.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Size can not be Empty", MsgBoxStyle.Information, "")
            ElseIf R = MsgBoxResult.Yes Then
                ' The count skips rows that still hold the old size, so saving a row unchanged
                ' passes. With M selected and M typed, the count is 0 and the update rewrites M.
                ' With M selected and L typed while L exists, the count is 1 and the update is
                ' refused.
                sql = "select count(ID) FROM Setup_Size where Item_Size=@NewSize and Item_Size<>@OldSize"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@NewSize", T_Size.Text)
                ' The old value comes from column index 1 of the first selected grid row; with no
                ' selected row the indexing throws and the Catch shows the message.
                cmd.Parameters.AddWithValue("@OldSize", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                If CInt(cmd.ExecuteScalar()) > 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("Size Already Exists!", MsgBoxStyle.Information, "")
                Else
                    ' Every row whose Item_Size equals the old value is renamed, not one row by
                    ' ID.
                    sql = "Update Setup_Size set Item_Size=@NewSize where Item_Size= @OldSize"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@NewSize", T_Size.Text)
                    cmd.Parameters.AddWithValue("@OldSize", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                    cmd.ExecuteNonQuery()
                End If
                con.Close()
            End If
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            con.Close()
        End Try
        ' Runs whatever the answer to the prompt was, so the grid is refreshed and both buttons
        ' are hidden even after No or an error.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Dim R As Object
        Try
            R = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Size Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Delete !") 'ask for confirm
            If R = MsgBoxResult.Yes Then
                ' Removes every row that holds the selected size value.
                sql = " Delete Setup_Size  where Item_Size= @Size"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Size", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            con.Close()
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
    Private Sub T_Size_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Size.KeyPress
        ' Character code 39 is the single quote; setting Handled discards the keystroke so it
        ' never reaches the textbox.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click while the grid's last row is selected is ignored, leaving the buttons and the
        ' textbox as they were.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        Else
            B_Delete.Visible = True
            B_Update.Visible = True
            ' The textbox becomes the new value that update reads, while update reads this same
            ' cell again as the old value.
            T_Size.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub

    Private Sub T_Size_TextChanged(sender As Object, e As EventArgs) Handles T_Size.TextChanged

    End Sub
End Class
