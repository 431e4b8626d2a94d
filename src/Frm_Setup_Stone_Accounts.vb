' Maintains the account list in Setup_Stone_Accounts through a grid and a name box. Load applies
' language and layout, builds one shared connection from the first app setting, then load_grid
' fills the grid with rows whose delete_flag is '0'. Clicking a grid cell copies that row into the
' text boxes and shows Update and Delete. Those buttons act on the selected row's grid column 1
' value, then reload the grid and hide themselves. Every database method reuses the same
' connection, opening and closing it around each command, so Load must run before any button
' works.
Imports System.Configuration
Imports System.Drawing.Drawing2D

Public Class Frm_Setup_Stone_Accounts

    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Frm_Setup_Stone_Accounts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlClient.SqlConnection
        ' The connection string is the first appSettings entry by position, so reordering the
        ' config file changes which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub

    Sub load_grid()
        ' Deleted rows stay in the table with delete_flag '1' and are filtered out here. Balance
        ' is shown but never edited by this form.
        sql = " select  ID, Account, Balance FROM Setup_Stone_Accounts where delete_flag ='0' order by ID ASC "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim d As DataTable = New DataTable
        con.Open()
        ' The select runs here and again in Fill. Because the connection is already open, Fill
        ' leaves it open for the Close below.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(d)
        con.Close()
        DG.DataSource = d
        ' Clearing the boxes after each reload means no stale selection survives an add, update or
        ' delete.
        T_ID.Clear()
        T_Name.Clear()
        T_Name.Focus()
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        ' After any failure, including having no selected row, the grid still reloads and the
        ' buttons hide, so a fresh selection is needed.
        Try

            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Account Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Confirm Update !") = vbYes Then
                sql = "Update Setup_Stone_Accounts set Account=@Account where ID= @ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Account", T_Name.Text)
                ' The ID parameter is the text of grid column 1 on the first selected row. Having
                ' no selected row throws, and the catch reports it.
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            ' Closing here releases the connection when the failure came after Open.
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Account Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Confirm Delete !") = vbYes Then
                ' This is a soft delete: the row is kept and stamped with the login name in upper
                ' case and the current time as text, and load_grid then hides it.
                sql = " update Setup_Stone_Accounts set delete_Flag='1',delete_user=@User,delete_date=@Date  where id= @ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Date", CStr(Now))
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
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

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' The grid's last row is ignored. For example, with RowCount 5 a selection at index 4
        ' leaves the buttons hidden and the boxes unchanged.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Name.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
            T_ID.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        Try
            ' Only an empty name is rejected. A name of spaces or a duplicate account name is
            ' inserted as typed.
            If T_Name.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Account Name is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            ' New accounts start with Balance '0' and delete_flag '0', so load_grid shows them at
            ' once.
            sql = "insert into Setup_Stone_Accounts (Account,Balance,Delete_Flag) values (@Account,'0','0')"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Account", T_Name.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
            ' The grid reloads only on success here, unlike update and delete. On failure, the
            ' typed name stays in the box for another try.
            load_grid()
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub
End Class
