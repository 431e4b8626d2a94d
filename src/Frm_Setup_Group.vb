' Maintains the discount groups stored in Setup_Group: a grid lists the groups not marked deleted,
' new ones are inserted, the selected one is updated, and removal only sets a delete flag. All
' commands share one connection field, which is opened just before each command and closed right
' after. load_grid runs after every change and clears the text boxes. Clicking a grid row copies
' its values into the text boxes and shows the update and delete buttons, which reset to hidden
' after either action. Both actions key the row by the value in grid cell 2.
Option Strict Off
Option Explicit On
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Setup_Group
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Setup_Group_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' Takes the first appSettings entry by position, so the connection string must stay first
        ' in the config file.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
    Sub load_grid()
        ' Only rows whose Delete_Flag is '0' appear, so soft-deleted groups vanish from the list.
        sql = " select Groups as [Group],ID,Discount FROM Setup_Group where Delete_Flag='0' order by Groups ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Hides the grid column at index 2, the same index the update and delete handlers read as
        ' the ID.
        DG.Columns(2).Visible = False
        T_Discount.Clear()
        T_Group.Clear()
        T_Group.Focus()

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If T_Group.Text = "" Then Cls_Other_Functions.LocalizedMsgBox("Group can not be Empty", MsgBoxStyle.Information, "") : Exit Sub
        If T_Discount.Text = "" Then Cls_Other_Functions.LocalizedMsgBox("Discount can not be Empty", MsgBoxStyle.Information, "") : Exit Sub
        ' Counts live groups with the typed name; a deleted group with the same name does not
        ' block reuse.
        sql = " select count(ID)FROM Setup_Group where Groups=@Groups and delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Groups", T_Group.Text.ToString)
        adp = New SqlDataAdapter(cmd)
        Dim Data As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Data)
        con.Close()
        DG1.DataSource = Data
        ' The count comes back through the helper grid DG1, and its first cell is read as text, so
        ' "0" means the name is free.
        Dim ccard As String = DG1(0, 0).Value.ToString
        If ccard <> "0" Then
            Cls_Other_Functions.LocalizedMsgBox("Group Already Exists!", MsgBoxStyle.Information, "")
        Else
            ' New rows start live with flag '0'; the database assigns the ID, since none is
            ' supplied.
            sql = "insert into Setup_Group (Groups,Discount,Delete_Flag) values (@Groups,@Discount,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Groups", Me.T_Group.Text)
            cmd.Parameters.AddWithValue("@Discount", Me.T_Discount.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
            load_grid()
        End If
    End Sub

    ''' <summary>
    ''' With no row selected, SelectedRows(0) throws and the Catch reports it, so the grid
    ''' still reloads.
    ''' </summary>
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim x As Object = "Are you sure you want to Update the Group Entry ?"
            ' The reply is only compared with Yes, so any other answer changes nothing, but the
            ' grid still reloads afterward.
            Dim y As Object = 276
            Dim wr As Object = "Confirm Update !"
            Dim s As Object = Cls_Other_Functions.LocalizedMsgBox(CStr(x), CType(CInt(y), MsgBoxStyle), CStr(wr))
            If s = MsgBoxResult.Yes Then
                ' These Exit Sub calls inside Try skip the reload at the end, so the text boxes
                ' and buttons stay as they were.
                If T_Group.Text = "" Then Cls_Other_Functions.LocalizedMsgBox("Group can not be Empty", MsgBoxStyle.Information, "") : Exit Sub
                If T_Discount.Text = "" Then Cls_Other_Functions.LocalizedMsgBox("Discount can not be Empty", MsgBoxStyle.Information, "") : Exit Sub
                ' Excludes the selected row's own ID, so saving a group under its current name
                ' passes the duplicate check.
                cmd = New SqlCommand(" select count(ID)FROM Setup_Group where Groups=@Groups and delete_flag='0' and ID<>@ID", con)
                cmd.Parameters.AddWithValue("@Groups", Me.T_Group.Text)
                cmd.Parameters.AddWithValue("@ID", Me.DG.Item(2, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim ccard As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If ccard <> 0 Then Cls_Other_Functions.LocalizedMsgBox("Group Already Exists!", MsgBoxStyle.Information, "") : Exit Sub
                sql = "Update Setup_Group set Groups=@Groups,Discount=@Discount where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Groups", Me.T_Group.Text)
                cmd.Parameters.AddWithValue("@Discount", Me.T_Discount.Text)
                cmd.Parameters.AddWithValue("@ID", Me.DG.Item(2, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            ' Closing here also covers a failure that came after Open, so the next command can
            ' open the shared connection again.
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' Runs after success, a No reply or a caught error. It clears the inputs and hides the
        ' action buttons until another row is clicked.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim x As Object = "Are you sure you want to Delete the Group Entry ?"
            Dim y As Object = 276
            Dim wr As Object = "Confirm Delete !"

            Dim s As Object = Cls_Other_Functions.LocalizedMsgBox(CStr(x), CType(CInt(y), MsgBoxStyle), CStr(wr))
            If s = MsgBoxResult.Yes Then
                ' Soft delete: the row stays in the table with flag '1', the time taken from Now
                ' as text, and the logged-in user name in upper case.
                sql = " Update Setup_Group Set Delete_Flag='1',Delete_Date=@Delete_Date,Delete_User =@Delete_User where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", Me.DG.Item(2, DG.SelectedRows(0).Index).Value.ToString)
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
    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click in the grid's last row is ignored and the buttons keep their current state.
        ' Other rows fill the text boxes from cells 1 and 3.
        If (DG.SelectedRows(0).Index = DG.RowCount - 1) Then
            Exit Sub
        Else
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Group.Text = Me.DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
            T_Discount.Text = Me.DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
        End If

    End Sub

    Private Sub T_Group_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Group.KeyPress
        ' Character 39 is the apostrophe, so a single quote can never be typed into a group name.
        If Asc(e.KeyChar) = 39 Then e.Handled = True : Exit Sub
        e.Handled = False
    End Sub

    Private Sub T_Discount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Discount.KeyPress
        ' Backspace always passes, so the discount can be shortened or emptied without the 100
        ' check.
        If e.KeyChar = ChrW(8) Then Exit Sub
        If Char.IsNumber(e.KeyChar) Then
            ' Only digits get in, and the text with the new digit in place must stay at or below 100: "10"
            ' then "0" gives 100 and is accepted, "10" then "1" gives 101 and is refused.
            If CDbl(T_Discount.Text.Remove(T_Discount.SelectionStart, T_Discount.SelectionLength).Insert(T_Discount.SelectionStart, e.KeyChar.ToString)) <= 100 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        Else
            ' Every other key is refused, including the decimal point, so only whole numbers from
            ' 0 to 100 can be typed.
            e.Handled = True
        End If
    End Sub

    Private Sub T_Discount_TextChanged(sender As Object, e As EventArgs) Handles T_Discount.TextChanged

    End Sub
End Class
