' Manages the online login accounts in a Users table for one client, whose ID is read from T_ID.
' On load the form localizes itself, builds a connection from an app setting and fills the grid
' with that client's users. Every database step reuses the form-level connection, command and
' adapter fields, opening and closing the connection around a single call. Saving rejects a user
' name held by another client, rehashes the password when the name already belongs to this client,
' and otherwise inserts a new row. Picking a grid row reveals Update and Delete, which act on the
' row's hidden ID and then reload the grid.
Imports System.Configuration
Imports System.Data.SqlClient


Public Class Frm_Operations_Torrinia_Clients_Online_Access

    ''' <summary>
    ''' These fields are shared by every handler and are reassigned by each query, so they only hold
    ''' the most recent command. The connection is created in the Load handler, so every other
    ''' handler depends on Load having run first.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub B_Upload_Document_Click(sender As Object, e As EventArgs) Handles B_Save.Click

        ' Or evaluates both sides; if either field is empty, the save stops before any database
        ' work.
        If T_USER.Text = "" Or T_PASSWORD.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("User Name and Password are mandatory!")
            Exit Sub

        End If

        Dim hash As String = BCrypt.Net.BCrypt.HashPassword(T_PASSWORD.Text, BCrypt.Net.BCrypt.GenerateSalt(10))

        ' Check if User already exists 
        sql = "Select Count(*) from Users 
            Where User_Name = @User_Name and Client_ID <> @Client_ID "
        ' Counts rows with this user name under any other client. A non-zero count blocks the
        ' save, so this form never lets two clients share a user name.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@User_Name", T_USER.Text)
        cmd.Parameters.AddWithValue("@Client_ID", T_ID.Text)
        adp = New SqlDataAdapter(cmd)
        Dim EDT3 As DataTable = New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(EDT3)
        Finally
            con.Close()
        End Try

        ' Count(*) always returns exactly one row, so Rows(0) exists even when nothing matches.
        ' The Object value is compared through late binding.
        If EDT3.Rows(0).ItemArray(0) > 0 Then
            Cls_Other_Functions.LocalizedMsgBox("User already exist, Choose another one!")
            Exit Sub
        End If

        ' Check if User already exists 
        sql = "Select Count(*) from Users 
            Where Client_ID = @Client_ID and User_Name = @User_Name "
        ' A match here means the account already exists for this client. The branch below
        ' overwrites its password with a new hash and returns without inserting.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Client_ID", T_ID.Text)
        cmd.Parameters.AddWithValue("@User_Name", T_USER.Text)
        adp = New SqlDataAdapter(cmd)
        Dim EDT_4 As DataTable = New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(EDT_4)
        Finally
            con.Close()
        End Try

        If EDT_4.Rows(0).ItemArray(0) > 0 Then

            sql = " Update Users set Password = @Password where Client_ID = @Client_ID and User_Name = @User_Name "

            cmd = New SqlCommand(sql, con)
            ' GenerateSalt(10) sets a work factor of 10, which is 2^10 = 1024 rounds, and draws a
            ' fresh salt on every call. The stored hash therefore changes on each save even for
            ' the same password, so a login check must use BCrypt verification rather than
            ' comparing hash strings.
            cmd.Parameters.AddWithValue("@Password", BCrypt.Net.BCrypt.HashPassword(T_PASSWORD.Text, BCrypt.Net.BCrypt.GenerateSalt(10)))
            cmd.Parameters.AddWithValue("@Client_ID", T_ID.Text)
            cmd.Parameters.AddWithValue("@User_Name", T_USER.Text)
            Try
                con.Open()
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            Cls_Other_Functions.LocalizedMsgBox("Password Changed Successfully")

            Load_Grid()
            Exit Sub

        End If

        ' Check if User already exists in another client
        sql = "Select Count(*) from Users 
            Where Client_ID <> @Client_ID and User_Name = @User_Name "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Client_ID", T_ID.Text)
        cmd.Parameters.AddWithValue("@User_Name", T_USER.Text)
        adp = New SqlDataAdapter(cmd)
        Dim EDT2 As DataTable = New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(EDT2)
        Finally
            con.Close()
        End Try

        If EDT_4.Rows(0).ItemArray(0) > 0 Then
            Cls_Other_Functions.LocalizedMsgBox("User already exist for a different Client")
            Exit Sub
        End If

        ' This insert is reached only after the earlier checks found no match. T_Name supplies
        ' both the name and the Client_Name columns.
        sql = " Insert into Users (name,  password, User_Name, 
                    Client_Name, Client_ID)
                values( @Name, @Password, @User_Name, @Client_Name, @Client_ID) "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Name", T_Name.Text)
        cmd.Parameters.AddWithValue("@Password", BCrypt.Net.BCrypt.HashPassword(T_PASSWORD.Text, BCrypt.Net.BCrypt.GenerateSalt(10)))
        cmd.Parameters.AddWithValue("@User_Name", T_USER.Text)
        cmd.Parameters.AddWithValue("@Client_Name", T_Name.Text)
        cmd.Parameters.AddWithValue("@Client_ID", T_ID.Text)
        Try
            con.Open()
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        Cls_Other_Functions.LocalizedMsgBox("User Created Successfully")
        Load_Grid()

    End Sub

    Private Sub Frm_Operations_Torrinia_Clients_Online_Access_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)


        con = New SqlConnection

        ' AppSettings.Get returns Nothing when the key is absent, and the first Open call would
        ' then fail.
        con.ConnectionString = ConfigurationManager.AppSettings.Get("Second Account Connectionstring")

        ' The grid reflects whatever T_ID holds at load time.
        Load_Grid()

    End Sub

    ''' <summary>
    ''' Binds the grid to the ID and User_Name of each user whose Client_ID equals T_ID. The ID
    ''' column is hidden but stays in the data, because Update and Delete read it from there.
    ''' </summary>
    Sub Load_Grid()
        'Load the client's users
        sql = "Select ID,User_Name from Users where Client_ID = @Client_ID "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Client_ID", T_ID.Text)
        adp = New SqlDataAdapter(cmd)
        Dim EDT As DataTable = New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(EDT)
        Finally
            con.Close()
        End Try
        DG.DataSource = EDT
        DG.Columns.Item("ID").Visible = False

    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

        ' Reads the first selected row rather than the clicked cell's row. The column name comes
        ' from the query in Load_Grid.
        T_USER.Text = DG.Item("User_Name", DG.SelectedRows.Item(0).Index).Value.ToString

        B_Delete.Visible = True
        B_Update.Visible = True


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        Close()

    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        If T_USER.Text = "" Or T_PASSWORD.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("User Name and Password are mandatory!")
            Exit Sub

        End If

        ' The password is hashed before the confirmation prompt, but the hash is written only if
        ' the user answers Yes.
        Dim hash As String = BCrypt.Net.BCrypt.HashPassword(T_PASSWORD.Text, BCrypt.Net.BCrypt.GenerateSalt(10))
        ' DefaultButton2 makes No the default button, so pressing Enter cancels the update.
        Dim Confirmation = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want To Update this User ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Delete !")
        If Confirmation = MsgBoxResult.Yes Then
            sql = " Update Users  Set Password = @Password where id= @ID"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Password", hash)
            ' The target row is identified by the hidden ID of the first selected grid row, so a
            ' row must be selected.
            cmd.Parameters.AddWithValue("@ID", DG.Item("ID", DG.SelectedRows.Item(0).Index).Value.ToString)
            Try
                con.Open()
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            Cls_Other_Functions.LocalizedMsgBox("Client Successfully Deleted", vbInformation, "")
            Load_Grid()
            ' Hiding both buttons means the user must click the grid again before the next update
            ' or delete.
            B_Update.Visible = False
            B_Delete.Visible = False
        End If

    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Dim Confirmation = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want To Delete this User ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Delete !")
        If Confirmation = MsgBoxResult.Yes Then
            ' The row is matched by its ID alone, without any Client_ID condition.
            sql = " Delete Users where id= @ID"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", DG.Item("ID", DG.SelectedRows.Item(0).Index).Value.ToString)
            Try
                con.Open()
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            Cls_Other_Functions.LocalizedMsgBox("Client Successfully Deleted", vbInformation, "")
            ' Reloading the grid removes the deleted user from the list before the buttons are
            ' hidden.
            Load_Grid()
            B_Update.Visible = False
            B_Delete.Visible = False
        End If
    End Sub
End Class
