' A form for keeping a list of revenue-share names with percentages in the
' Setup_Revenue_Share_Listing table. Its add, update and delete handlers each write through one
' shared connection and then call load_grid, which rebinds the grid, clears the inputs and
' recomputes the running total of percentages. Clicking a grid row copies it into the text boxes
' and shows the Update and Delete buttons. Update and delete find the row to change by the name in
' column 1 of the selected grid row.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Setup_Revenue_Share_Listing
    ''' <summary>
    ''' These are shared by every handler and rebuilt on each query. The connection is opened just
    ''' before each command and closed right after it.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        Try
            If T_Name.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Name can not be Empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "")
                Exit Sub
            End If
            If T_Percentage.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Percentage can not be Empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "")
                Exit Sub
            End If
            ' This count does not filter on delete_flag, so soft-deleted rows also block the name
            ' from being reused.
            sql = " select count(ID)FROM Setup_Revenue_Share_Listing where Name=@Name "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", T_Name.Text.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG.DataSource = dt

            Dim main_DG As String

            ' Column 1 of the first grid row is read as the count, so any value other than "0"
            ' means the name is already taken.
            main_DG = DG.Item(1, 0).Value.ToString
            If main_DG <> "0" Then
                Cls_Other_Functions.LocalizedMsgBox("Name Already Exists!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "")
                Exit Sub
            End If
            sql = "insert into Setup_Revenue_Share_Listing (Name,Percentage,delete_flag) 
                    values (@Name,@Percentage , '0' )"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", T_Name.Text)
            cmd.Parameters.AddWithValue("@Percentage", T_Percentage.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "")
            load_grid()
        Catch ex As Exception
            ' The shared connection is closed here so that the next handler's con.Open does not
            ' fail on a connection that is still open.
            If con.State = ConnectionState.Open Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub
    Sub load_grid()
        ' Only rows that are not soft-deleted are listed, with the largest percentage first.
        sql = " select Name,Percentage FROM Setup_Revenue_Share_Listing where delete_flag='0' order by Percentage desc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt

        ' The inputs are cleared on every reload, so after an add, update or delete the form is
        ' ready for a new entry.
        T_Percentage.Clear()
        T_Name.Clear()
        T_Name.Focus()
        Try
            Dim I As Integer = 0
            T_Total_Percentage.Text = 0
            Do
                T_Total_Percentage.Text = CDbl(T_Total_Percentage.Text) + CDbl(DG("Percentage", I).Value.ToString)
                I = I + 1
                If I = DG.Rows.Count - 1 Then
                    Exit Do
                End If
            Loop
            T_Total_Percentage.Text = Math.Round(CDbl(T_Total_Percentage.Text), 2)

        Catch
        End Try
    End Sub

    Private Sub Frm_Setup_Revenue_Share_Listing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is taken from the first entry in appSettings. It must be set
        ' before load_grid runs its first query.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()

    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim ms As Object
            Dim ic As Object
            Dim t As Object
            Dim rslt As Object
            ms = "Are you sure you want to Delete the Name Entry ?"
            ic = MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2
            t = "Confirm Delete !"
            rslt = Cls_Other_Functions.LocalizedMsgBox(ms, ic, t)

            If rslt = MsgBoxResult.Yes Then
                ' This is a soft delete. The row stays in the table with delete_flag set to '1'
                ' and the user and time recorded, and load_grid then hides it.
                sql = " update Setup_Revenue_Share_Listing set delete_Flag='1',delete_user=@DeleteUser,delete_date=@DeleteDate  where Name= @Name"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@DeleteUser", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@DeleteDate", CStr(Now))
                cmd.Parameters.AddWithValue("@Name", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch
            If con.State = ConnectionState.Open Then con.Close()
        End Try

        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub T_Size_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Name.KeyPress
        ' Character code 39 is the apostrophe, so that key is never accepted into the name box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try

            Dim ms As Object
            Dim ic As Object
            Dim t As Object
            Dim rslt As Object
            ms = "Are you sure you want to Update the Name Entry ?"
            ic = MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2
            t = "Confirm Update !"
            rslt = Cls_Other_Functions.LocalizedMsgBox(ms, ic, t)

            If rslt = MsgBoxResult.Yes Then
                If T_Name.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Name can not be Empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "")
                    Exit Sub
                End If
                ' The row's own current name is excluded, so keeping the same name while only
                ' changing the percentage is not reported as a duplicate.
                cmd = New SqlCommand(" select count(ID)FROM Setup_Revenue_Share_Listing where Name=@Name and Name<>@OldName ", con)
                cmd.Parameters.AddWithValue("@Name", T_Name.Text)
                cmd.Parameters.AddWithValue("@OldName", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim taken As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If taken > 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("Name Already Exists!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "")
                    Exit Sub
                End If
                ' The row is matched by its old name, which is read again from the selected grid
                ' row because the text box may now hold the new name.
                sql = "Update Setup_Revenue_Share_Listing set Name=@Name
                , Percentage =@Percentage 
                where Name= @OldName"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Name", T_Name.Text)
                cmd.Parameters.AddWithValue("@Percentage", T_Percentage.Text)
                cmd.Parameters.AddWithValue("@OldName", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' The reload and the hiding of the buttons also happen after a cancelled or failed update,
        ' so the selection must be made again.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click on the grid's last row is ignored, so that row never fills the inputs or enables
        ' Update and Delete.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Name.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
            T_Percentage.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub
End Class
