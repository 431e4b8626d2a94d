Imports System.Data.SqlClient
Public Class Frm_Setup_Production_Description
    ''' <summary>
    ''' These fields are shared by every handler: each handler builds a new command, and each query
    ''' opens and closes the same connection around its own work.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created only in the Load handler, so any button or grid handler depends on Load having run
    ''' first.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Holds the last "1"/"0" value worked out for the checkbox, and is reused by both insert and
    ''' update.
    ''' </summary>
    Dim Out_As_Piece As String
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' The duplicate check and the insert are skipped on an empty description, but the
            ' barcode may be empty.
            If T_Description.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Description can not be Empty", MsgBoxStyle.Information, "")
            Else
                ' Returns a single count of rows that already use this exact description. A result
                ' of 0 means the name is free.
                sql = " select count(ID)FROM Setup_Prod_Description where Description=@Description "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text.ToString)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG1.DataSource = dt
                ' The count is read from cell (0,0) of the bound DG1 grid rather than straight
                ' from the command, so DG1 must expose the count column first.
                Dim c As String = DG1.Item(0, 0).Value.ToString
                If c <> "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Description Already Exists!", MsgBoxStyle.Information, "")
                Else
                    ' The three checkbox states are stored as the strings "1" and "0". The grid
                    ' click handler later restores them by comparing the trimmed cell text with
                    ' "1".
                    Dim st As String = "0"
                    Dim F As String = "0"
                    If CB_STONES.Checked = True Then
                        st = "1"
                    Else
                        st = "0"
                    End If
                    If CB_Finished_Goods.Checked = True Then
                        F = "1"
                    Else
                        F = "0"
                    End If
                    If CB_Out_As_Piece.Checked = True Then
                        Out_As_Piece = "1"
                    Else
                        Out_As_Piece = "0"
                    End If
                    sql = "insert into Setup_Prod_Description (Out_As_Piece,Description,Barcode,Gems_Inventory,Finished_Goods)
                    values (@Out_As_Piece,@Description,@Barcode,@Gems_Inventory,@Finished_Goods)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Out_As_Piece", Out_As_Piece)
                    cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                    cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                    cmd.Parameters.AddWithValue("@Gems_Inventory", st)
                    cmd.Parameters.AddWithValue("@Finished_Goods", F)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
                    ' Refreshes the list and also clears the inputs and checkboxes ready for the
                    ' next entry.
                    load_grid()
                End If
            End If
        Catch ex As Exception
            ' Closing an already closed SqlConnection does not throw, so this works whether the
            ' failure came before or after Open.
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    Private Sub Frm_Setup_Production_Description_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        'FORM CUSTOMIZER
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Takes the first appSettings entry as the connection string, so the order of entries in
        ' the config file matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub

    Private Sub B_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Update.Click
        Try
            ' These variables are untyped (Object). The response is compared with vbYes below.
            Dim msg, style, title, response
            msg = "Are you sure you want to Update the Description Entry ?"     ' Define message.
            ' Adds up to 4 + 16 + 256 = 276: Yes/No buttons, a critical icon, and No as the
            ' default button.
            style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
            title = "Confirm Update !"    ' Define title.
            ' Display message.
            response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)
            If response = vbYes Then    ' User chose Yes.
                If T_Description.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Description can not be Empty", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                ' Excluding the row's own ID lets it keep its current description. For example,
                ' saving row 7 unchanged counts only other rows, so the result is 0.
                cmd = New SqlCommand(" select count(ID) FROM Setup_Prod_Description where Description=@Description and ID<>@ID ", con)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                ' SelectedRows(0) throws when no row is selected. That exception is caught below
                ' and its message is shown.
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index()).Value.ToString)
                con.Open()
                Dim n As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If n > 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("Description Already Exists!", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                Dim st As String = "0"
                If CB_STONES.Checked = True Then
                    st = "1"
                Else
                    st = "0"
                End If
                Dim F As String = "0"
                If CB_Finished_Goods.Checked = True Then
                    F = "1"
                Else
                    F = "0"
                End If
                If CB_Out_As_Piece.Checked = True Then
                    Out_As_Piece = "1"
                Else
                    Out_As_Piece = "0"
                End If
                ' Rewrites every editable field of the selected row at once. The WHERE clause on
                ' the hidden ID column limits the change to that one row.
                sql = "Update Setup_Prod_Description set 
                Out_As_Piece =@Out_As_Piece,
                Finished_Goods=@Finished_Goods ,
                Gems_Inventory =@Gems_Inventory,
                Description=@Description ,
                Barcode=@Barcode 
                where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Out_As_Piece", Out_As_Piece)
                cmd.Parameters.AddWithValue("@Finished_Goods", F)
                cmd.Parameters.AddWithValue("@Gems_Inventory", st)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                ' The ID is read again from the current selection, so the selection must not
                ' change between the check and the update.
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index()).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' This reload and button hiding also run after "No" or a failure (not when a name check stops
        ' the update), which discards the loaded selection.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Delete.Click
        Try
            Dim msg, style, title, response
            msg = "Are you sure you want to Delete the Description Entry ?"     ' Define message.
            style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
            title = "Confirm Delete !"    ' Define title.
            ' Display message.
            response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)
            If response = vbYes Then    ' User chose Yes.
                ' No existence or usage check runs before deleting. Only the confirmation dialog
                ' guards this statement.
                sql = " Delete Setup_Prod_Description  where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index()).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' This method has no early exits, so the grid is always reloaded and the buttons are
        ' always hidden, whether the user chose Yes, chose No or an error occurred.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    ''' <summary>
    ''' Called by Load, save, update and delete. Besides rebinding the grid sorted by description,
    ''' it resets every input, which leaves the form in "new entry" mode.
    ''' </summary>
    Sub load_grid()
        sql = " select ID,Description as [Description],
            Barcode,Gems_Inventory,Finished_Goods,Out_As_Piece
            FROM Setup_Prod_Description order by Description ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Column 1 holds the ID that update and delete read. Hiding it keeps it readable in code
        ' but out of view.
        DG.Columns(1).Visible = False
        T_Barcode.Clear()
        T_Description.Clear()
        ' Puts the cursor back in the description box after every reload.
        T_Description.Focus()
        CB_STONES.Checked = False
        CB_Finished_Goods.Checked = False
        CB_Out_As_Piece.Checked = False
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub T_Description_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Description.KeyPress
        ' Suppresses typed apostrophes (character code 39) in the description. Pasted text and the
        ' barcode box are not filtered by this handler.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub


    Private Sub DG_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellContentClick
        Dim i, j As Integer
        ' Uses the selected row rather than the clicked cell's e.RowIndex. This relies on the grid
        ' selecting whole rows when a cell is clicked.
        i = DG.SelectedRows(0).Index
        ' The grid's last row is ignored. For example, with 5 rows, clicking index 4 loads nothing
        ' and leaves the update and delete buttons hidden.
        j = DG.RowCount - 1
        If i <> j Then
            ' Showing update and delete only after a row is loaded ensures those buttons have a
            ' selected ID to act on.
            B_Delete.Visible = True
            B_Update.Visible = True
            ' Columns 2 to 5 are read by position as description, barcode, gems flag and
            ' finished-goods flag, so reordering the grid's columns would load the wrong values.
            T_Description.Text = DG.Item(2, DG.SelectedRows(0).Index()).Value.ToString
            T_Barcode.Text = DG.Item(3, DG.SelectedRows(0).Index()).Value.ToString()
            If DG.Item(4, DG.SelectedRows(0).Index()).Value.ToString.Trim = "1" Then
                CB_STONES.Checked = True
            Else
                CB_STONES.Checked = False
            End If
            If DG.Item(5, DG.SelectedRows(0).Index()).Value.ToString.Trim = "1" Then
                CB_Finished_Goods.Checked = True
            Else
                CB_Finished_Goods.Checked = False
            End If
            ' Out_As_Piece is looked up by column name, so it does not depend on column position
            ' like the fields above.
            If DG.Item("Out_As_Piece", DG.SelectedRows(0).Index()).Value.ToString.Trim = "1" Then
                CB_Out_As_Piece.Checked = True
            Else
                CB_Out_As_Piece.Checked = False
            End If
        End If
    End Sub

End Class
