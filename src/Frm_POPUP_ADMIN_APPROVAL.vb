' Lets a user approve an operation for the sales order or quotation form by proving admin rights,
' either with a user name and password or with a user code alone. On load, the user list is filled
' with active users of the current warehouse or of all warehouses. OK looks up the credentials in
' the users table and checks that exactly one active row matches and that its profile is Admin.
' Only then does Proceed_With_Approval set the Admin_Approval flag on the form named by Receiver,
' which the caller must set before OK is pressed.
Imports System.Data.SqlClient

Public Class Frm_POPUP_ADMIN_APPROVAL

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    Dim Password As String

    Private Sub Frm_POPUP_ADMIN_APPROVAL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is taken by position, from the first appSettings entry, so
        ' reordering the config file changes which database is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)

        T_USER.Items.Clear()
        sql = " select user_name FROM users where delete_Flag='0' 
                and (Warehouse = @Warehouse   or warehouse ='All' )
                order by user_name asc  "
        cmd = New SqlCommand(sql, con)
        ' Appending an empty string turns a Nothing default warehouse into "", so the parameter
        ' always has a value.
        cmd.Parameters.AddWithValue("@Warehouse", Frm_Main.Default_Warehouse & "")
        adp = New SqlDataAdapter(cmd)
        Dim ds As New DataTable()
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
        Finally
            con.Close()
        End Try
        ' If the query returns no rows, ds.Rows(0) throws on the first pass, the empty Catch
        ' absorbs it, and the list stays empty.
        Dim i As Integer = 0
        Try
            While True
                T_USER.Items.Add(ds.Rows(i).ItemArray(0).ToString())
                i += 1
                If i = ds.Rows.Count Then Exit While
            End While
        Catch
        End Try
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles BP_utton1.Click
        Frm_FaceMatching.Reference = "Approval"
        Frm_FaceMatching.Show()
    End Sub

    Public Sub B_OK_Click(sender As Object, e As EventArgs) Handles B_OK.Click
        ' An empty code field selects the name and password check; any text in it switches to the
        ' code-only check, and the name and password are then ignored.
        If T_Code.Text = "" Then
            ' The typed password is turned into the stored form with Security1.encryptString
            ' before the comparison, so the query matches the Password column as it is saved.
            Password = Security1.encryptString(t_password.Text)
            sql = " select count(User_Name) from users where User_Name=@UserName and Password =@Password  and delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            ' The user name is upper-cased, so the match only succeeds if names are stored in
            ' upper case.
            cmd.Parameters.AddWithValue("@UserName", T_USER.Text.ToString.ToUpper)
            cmd.Parameters.AddWithValue("@Password", If(Password, ""))
            adp = New SqlDataAdapter(cmd)
            Dim ds1 As New DataTable()
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(ds1)
            Finally
                con.Close()
            End Try
            Dim nbr As Integer
            ' A COUNT query always yields one row. Requiring exactly 1 means zero matches or
            ' duplicates, such as two active rows with that name and password, both show the
            ' invalid message.
            nbr = CInt(ds1.Rows(0).ItemArray(0))
            If nbr = 1 Then
                sql = " select  User_Name, Password, Access_Right, ID, Profile
                from users where User_Name=@UserName 
                and Password =@Password  and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@UserName", T_USER.Text.ToString.ToUpper)
                cmd.Parameters.AddWithValue("@Password", If(Password, ""))
                adp = New SqlDataAdapter(cmd)
                Dim ds As New DataTable()
                con.Open()
                Try
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(ds)
                Finally
                    con.Close()
                End Try
                ' The comparison is exact and case-sensitive, so a profile stored as "admin" is
                ' rejected.
                If ds.Rows(0).Item("Profile").ToString = "Admin" Then
                    Proceed_With_Approval()
                Else
                    L_Invalid.Text = "Profile is not admin"
                    L_Invalid.Visible = True
                    t_password.Text = ""
                End If
            Else
                L_Invalid.Text = "Invalid User Name Or Password"
                L_Invalid.Visible = True
                t_password.Text = ""
            End If

        Else

            sql = " select count(User_Name) from users where Code =@Code  and delete_Flag='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Code", T_Code.Text)
            adp = New SqlDataAdapter(cmd)
            Dim ds2 As New DataTable()
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(ds2)
            Finally
                con.Close()
            End Try
            Dim nbr As Integer
            nbr = CInt(ds2.Rows(0).ItemArray(0))
            ' As in the password path, a code shared by two active users gives a count of 2 and is
            ' treated as invalid.
            If nbr = 1 Then
                sql = "  Select  User_Name, Password, Access_Right, ID, Profile
                From users  Where Code =@Code  and delete_Flag='0'  "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Code", T_Code.Text)
                adp = New SqlDataAdapter(cmd)
                Dim ds As New DataTable()
                con.Open()
                Try
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(ds)
                Finally
                    con.Close()
                End Try
                If ds.Rows(0).Item("Profile").ToString = "Admin" Then
                    Proceed_With_Approval()
                Else
                    L_Invalid.Text = "Profile is not admin"
                    L_Invalid.Visible = True
                    t_password.Text = ""
                End If
            Else
                L_Invalid.Text = "Invalid User Code "
                L_Invalid.Visible = True
                t_password.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' For any Receiver other than "Sales" or "Quotation", nothing is set and the form stays open.
    ''' </summary>
    Sub Proceed_With_Approval()
        If Receiver = "Sales" Then
            Frm_Operations_Sales_Order.Admin_Approval = "1"
            Me.Close()
        ElseIf Receiver = "Quotation" Then
            Frm_Operations_Quotation_Order.Admin_Approval = "1"
            Me.Close()
        End If
    End Sub

End Class
