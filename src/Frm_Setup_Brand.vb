' Maintains the Setup_Brand list: a grid of brands that are not deleted, with add, rename and
' soft-delete actions that are each guarded by checks on the brand text. All handlers share one
' connection and reuse the sql, cmd and adp fields, so the Load handler must create the connection
' before any button is used. Each command opens the connection and closes it straight after
' running. A click on a grid row copies its brand into T_Brand and shows the Update and Delete
' buttons. Renaming also rewrites the matching brand text in Inventory and Stones_Inventory.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Setup_Brand
    ''' <summary>
    ''' These fields are overwritten by every handler, so none of them holds a value from one event
    ''' to the next.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub Frm_Setup_Brand_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first entry in appSettings, read by position rather than by
        ' key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        Try
            If T_Brand.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Brand can not be Empty", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            ' Only rows with delete_flag '0' count, so a name that was soft-deleted can be added
            ' again.
            sql = " select count(ID)FROM Setup_Brand where  Brand=@Brand and delete_flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Brand", T_Brand.Text.ToString())
            adp = New SqlDataAdapter(cmd)
            Dim table As New DataTable
            con.Open()
            ' The select runs once here and runs again inside Fill; only the Fill result is used.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(table)
            con.Close()
            DG1.DataSource = table
            Dim result As String

            ' The count is read back through the DG1 grid's first cell, for example 1 when one
            ' active "Red" row exists, which leads to the exists message.
            result = DG1(0, 0).Value.ToString
            If (CInt(result) > 0) Then
                Cls_Other_Functions.LocalizedMsgBox("Brand Already Exists!", MsgBoxStyle.Information, "")
            Else
                sql = "insert into Setup_Brand (Brand,Delete_Flag) values (@Brand,'0')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Brand", T_Brand.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
                load_grid()
            End If
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds DG from active rows in ID order, then empties T_Brand so the next entry starts
    ''' blank.
    ''' </summary>
    Sub load_grid()
        sql = " select ID, Brand as [Brand] FROM Setup_Brand where delete_Flag ='0' order by ID ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim table As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(table)
        con.Close()
        DG.DataSource = table
        ' Column index 1 is hidden, and the update and delete handlers read that same index as the
        ' selected row's ID.
        DG.Columns(1).Visible = False
        T_Brand.Clear()
        T_Brand.Focus()
    End Sub
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim msg = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Location Entry ?",
                                      MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !")
            If msg = vbYes Then
                If T_Brand.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Brand can not be Empty", MsgBoxStyle.Information, "")
                    ' Exit Sub skips the grid reload and button hiding below, so the selected row
                    ' and buttons stay as they were.
                    Exit Sub
                End If
                ' ID<>@ID leaves the edited row out of the check, so saving a brand under its own
                ' name is allowed.
                cmd = New SqlCommand(" select count(ID)FROM Setup_Brand where  Brand=@Brand and delete_flag='0' and ID<>@ID ", con)
                cmd.Parameters.AddWithValue("@Brand", T_Brand.Text)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                Dim result As String = cmd.ExecuteScalar().ToString
                con.Close()
                If (CInt(result) > 0) Then
                    Cls_Other_Functions.LocalizedMsgBox("Brand Already Exists!", MsgBoxStyle.Information, "")
                    Exit Sub
                End If

                sql = "Update Setup_Brand set Brand=@Brand where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Brand", T_Brand.Text)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' DG has not been reloaded yet, so its Brand cell still holds the old name;
                ' renaming "Red" to "Blue" updates both inventory tables only when the two names
                ' differ.
                If T_Brand.Text <> DG.Item("Brand", DG.SelectedRows(0).Index).Value.ToString() Then
                    sql = "Update Inventory set Brand=@NewBrand
            where Brand= @OldBrand"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@NewBrand", T_Brand.Text)
                    cmd.Parameters.AddWithValue("@OldBrand", DG.Item("Brand", DG.SelectedRows(0).Index).Value.ToString())
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    sql = "Update Stones_Inventory set Brand=@NewBrand
                   where Brand= @OldBrand"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@NewBrand", T_Brand.Text)
                    cmd.Parameters.AddWithValue("@OldBrand", DG.Item("Brand", DG.SelectedRows(0).Index).Value.ToString())
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If
            End If
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

        ' This line also runs after a No answer or a caught error, so the buttons are hidden again
        ' in those cases too.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim msg = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Location Entry ?",
                                      MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Delete !")
            If msg = vbYes Then
                ' The row is kept and flagged '1', which hides it from load_grid and from the
                ' duplicate checks.
                sql = " Update Setup_Brand set Delete_Flag='1',Delete_Date=@Delete_Date,Delete_User= @Delete_User  where id= @ID"
                cmd = New SqlCommand(sql, con)
                ' The date is stored as the text that CStr gives for the current local time.
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now()))
                ' The user name comes from the login form's text box, in upper case.
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicks on the grid's last row are ignored, and the selected row's index is used instead
        ' of the clicked cell's row.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True

            T_Brand.Text = DG.Item("Brand", DG.SelectedRows(0).Index).Value.ToString()
        End If
    End Sub

End Class
