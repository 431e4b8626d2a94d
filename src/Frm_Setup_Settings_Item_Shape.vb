' Maintains the Setup_Setting_Shape table from a Windows form. The DG grid lists the shapes, and
' T_Shape holds the text to add or edit. Clicking a grid row copies its value into T_Shape and
' shows the update and delete buttons. One SqlConnection, built when the form loads, is shared by
' every handler and is opened only around each command. Each call overwrites the sql, cmd and adp
' fields. A successful add, and every update or delete that gets past its checks, ends with
' load_grid. That refills DG and empties T_Shape, so the form returns to a blank entry state.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Setup_Settings_Item_Shape
    Private sql As String
    ''' <summary>
    ''' Created in the Load handler from the first appSettings entry, so every handler depends on
    ''' Load having run. Each command opens and closes it.
    ''' </summary>
    Private con As SqlConnection
    Private cmd As SqlCommand
    Private adp As SqlDataAdapter

    Private Sub Frm_Setup_Shape_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        SyriLix.ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection()
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If T_Shape.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Shape can not be Empty", MsgBoxStyle.Information, "")
            Else
                ' The count is bound into the DG1 grid and read back as text from its first cell.
                ' A value of "0" means no row has exactly the typed name, and any other value
                ' blocks the insert.
                sql = " select count(ID)FROM Setup_Setting_Shape where Shape=@Shape "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Shape", T_Shape.Text.ToString)
                adp = New SqlDataAdapter(cmd)
                Dim ds As DataTable
                ds = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(ds)
                con.Close()
                DG1.DataSource = ds
                Dim s As String = DG1(0, 0).Value.ToString
                If s <> "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Shape Already Exists!", MsgBoxStyle.Information, "")
                    Exit Sub
                Else
                    sql = "insert into Setup_Setting_Shape (Shape) values (@Shape)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Shape", T_Shape.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
                    load_grid()
                End If
            End If
        Catch ex As Exception
            ' Closing here puts the shared connection back in the closed state, so the next
            ' handler's Open does not throw on a connection that is already open.
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim res = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Shape Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Update !")
            If res = MsgBoxResult.Yes Then
                If T_Shape.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Shape can not be Empty", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                ' Counting rows equal to the new name but not the old one lets the selected entry
                ' be saved unchanged. For example, old "Round" and new "Round" gives 0. A rename
                ' onto a different existing shape is still blocked.
                sql = "select count(ID) FROM Setup_Setting_Shape where Shape=@NewShape and Shape<>@OldShape"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@NewShape", T_Shape.Text)
                ' The old value is read from column index 1 of the selected DG row, the same row
                ' that DG_CellContentClick copied into T_Shape.
                cmd.Parameters.AddWithValue("@OldShape", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim n As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If n > 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("Shape Already Exists!", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                ' Rows are matched by shape text rather than by ID, so every row holding the old
                ' name is renamed.
                sql = "Update Setup_Setting_Shape set Shape=@NewShape where Shape=@OldShape"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@NewShape", T_Shape.Text)
                cmd.Parameters.AddWithValue("@OldShape", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' This reload runs whether the user confirmed, cancelled or the command failed (not when
        ' the empty or duplicate check stops the update). It also empties T_Shape.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim res = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Shape Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Delete !")
            If res = MsgBoxResult.Yes Then
                ' As with update, the row is found by its shape text from column index 1 of the
                ' selected DG row, so every row with that text is removed.
                sql = " Delete Setup_Setting_Shape  where Shape=@Shape"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Shape", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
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
    ''' Reloads all shapes in ascending name order, then clears and focuses T_Shape. The add, update
    ''' and delete handlers rely on this to reset the entry box after they change the table.
    ''' </summary>
    Public Sub load_grid()
        sql = " select Shape as [Shape] FROM Setup_Setting_Shape order by Shape ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dts As DataTable
        dts = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dts)
        con.Close()
        DG.DataSource = dts
        T_Shape.Clear()
        T_Shape.Focus()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Rows other than the grid's last one load into the editor and reveal the update and
        ' delete buttons. The value comes from the selected row, not from the clicked cell's row.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Shape.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub

    Private Sub T_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Shape.KeyPress
        ' Character code 39 is the apostrophe. Marking it handled keeps it out of T_Shape, so a
        ' typed shape name cannot contain a single quote.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
            Exit Sub
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
