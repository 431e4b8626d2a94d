' Lets a user add, edit or soft-delete an "other account" record in the Other_Accounts table. Load
' sets up the connection and localisation. The save, update and delete handlers each build a
' command on the shared connection, open it, run the command and close it again before closing the
' form. Save first counts live rows with the same name and mobile and refuses to insert if any
' exist. When Receiver names one of the two expense flows, save then reads the new row's id back
' and passes it to the expense entry form.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Accounts_Other_New

    ''' <summary>
    ''' The sql, con, cmd and adp fields are reused by every handler; each handler replaces cmd and
    ''' adp before using them.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim inventory As String

    ''' <summary>
    ''' Set by the caller; save compares it with "Other Expense" and "Account Expense" to decide
    ''' whether to hand the new account back to the expense form.
    ''' </summary>
    Public Receiver As String
    ''' <summary>
    ''' Overwritten from the radio buttons just before each insert or update and concatenated into
    ''' that statement as "Primary" or "Secondary".
    ''' </summary>
    Public Default_Currency As String

    Private Sub Frm_Accounts_Other_New_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection()
        ' The first appSettings entry is used as the connection string.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' Because the test uses Or, the currency panel stays visible only when both flags equal
        ' "1".
        If Frm_Main.Secondary_Currency_Feature <> "1" Or Frm_Main.Supplier_Default_Currency <> "1" Then
            P_Currency.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Every keystroke is swallowed, so the id box cannot be typed into; it holds the row id that
    ''' update and delete target.
    ''' </summary>
    Private Sub T_ID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_ID.KeyPress
        e.Handled = True
    End Sub
    Private Sub T_FName_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Name.KeyPress
        ' Character code 39 is the single quote, which these text boxes reject while passing every
        ' other key through.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub T_EMAIL_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_EMAIL.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Address_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Address.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Mobile_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Mobile.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Remarks_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Remarks.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_MOF_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_MOF.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub B_Save1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_Save.Click
        ' Name and mobile are the only required fields, checked in that order, and an empty one
        ' stops the save with a message.
        If T_Name.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Name Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Mobile.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Phone Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        ' Only rows with delete_flag '0' are counted, so a soft-deleted account with the same name
        ' and mobile does not block a new one.
        sql = " select count(name) from Other_Accounts where Name=@Name and mobile =@Mobile and delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Name", T_Name.Text.ToString())
        cmd.Parameters.AddWithValue("@Mobile", T_Mobile.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' The count comes back through the grid's first cell: for example, one matching live row
        ' gives x = 1 and the save is refused.
        Dim x As Integer = DG(0, 0).Value

        If x >= 1 Then
            Cls_Other_Functions.LocalizedMsgBox("Account Already Exists", MsgBoxStyle.Information, "")
            Exit Sub
        Else
            If RB_Primary.Checked = True Then
                Default_Currency = "Primary"
            Else
                Default_Currency = "Secondary"
            End If

            ' A new account always starts with account_balance '0' and delete_flag '0'.
            sql = "insert into Other_Accounts (Default_Currency,Name,account_balance,Phone,mobile,email,address,Active_Date,remarks,MOF,delete_flag) " _
                    & "values ('" & Default_Currency & "',@Name,'0',@Phone,@Mobile,@Email,@Address, @Active_Date,@Remarks,@MOF,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", T_Name.Text.ToString())
            cmd.Parameters.AddWithValue("@Phone", T_Phone.Text.ToString())
            cmd.Parameters.AddWithValue("@Mobile", T_Mobile.Text.ToString())
            cmd.Parameters.AddWithValue("@Email", T_EMAIL.Text.ToString())
            cmd.Parameters.AddWithValue("@Address", T_Address.Text.ToString())
            ' The picker's displayed text, not its Value, is stored, so the stored form follows
            ' the picker's display format.
            cmd.Parameters.AddWithValue("@Active_Date", DTP_Active_Date.Text.ToString())
            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text.ToString())
            cmd.Parameters.AddWithValue("@MOF", T_MOF.Text)
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try

            Cls_Other_Functions.LocalizedMsgBox("Account successfully Saved", MsgBoxStyle.Information, "")

            If Receiver = "Other Expense" Or Receiver = "Account Expense" Then
                ' The new id is found by the same name, mobile and live-flag filter that the
                ' duplicate check used, so at most one live row normally matches.
                sql = "Select id from Other_Accounts where name = @Name and mobile =@Mobile and delete_flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Name", T_Name.Text)
                cmd.Parameters.AddWithValue("@Mobile", T_Mobile.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt6 As DataTable = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt6)
                con.Close()
                DG.DataSource = dt6
                ' Writes straight into the expense form's default instance, giving it the account
                ' name and the id read from the grid's first cell.
                Frm_Operations_Expenses_New.T_Name.Text = T_Name.Text
                Frm_Operations_Expenses_New.T_S_ID.Text = DG(0, 0).Value.ToString
            End If

            Me.Close()
        End If

    End Sub
    Private Sub B_Update1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_Update.Click

        Dim DResult As Object
        ' DefaultButton2 makes No the default answer. The name and mobile checks run only after
        ' the user confirms.
        DResult = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update this Account ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Update !")
        If DResult = MsgBoxResult.Yes Then
            If T_Name.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Name Is Mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            If T_Mobile.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Mobile Is Mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            If RB_Primary.Checked = True Then
                Default_Currency = "Primary"
            Else
                Default_Currency = "Secondary"
            End If

            ' No duplicate check runs here, so an update can give this row the same name and
            ' mobile as another live account.
            sql = " Update Other_Accounts set  Default_Currency= '" & Default_Currency & "' 
,Active_Date=@Active_Date, Name =  @Name,
Phone=@Phone,mobile =  @Mobile,
email = @Email,address = @Address,
remarks=@Remarks, MOF=@MOF 
where id= @Id"


            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Active_Date", DTP_Active_Date.Text)
            cmd.Parameters.AddWithValue("@Name", T_Name.Text.ToString())
            cmd.Parameters.AddWithValue("@Phone", T_Phone.Text)
            cmd.Parameters.AddWithValue("@Mobile", T_Mobile.Text.ToString())
            cmd.Parameters.AddWithValue("@Email", T_EMAIL.Text.ToString())
            cmd.Parameters.AddWithValue("@Address", T_Address.Text.ToString())
            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
            cmd.Parameters.AddWithValue("@MOF", T_MOF.Text)
            ' The row to change is chosen only by the id shown in T_S_ID.
            cmd.Parameters.AddWithValue("@Id", T_S_ID.Text.ToString())
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            Cls_Other_Functions.LocalizedMsgBox("Account Successfully Updated", MsgBoxStyle.Information, "")

            Me.Close()

        End If
    End Sub
    ''' <summary>
    ''' Delete asks for confirmation and then soft-deletes the account, with no field validation.
    ''' </summary>
    Private Sub B_Delete1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_Delete.Click
        Dim DResult As Object
        DResult = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete this Account ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Delete !")
        If DResult = MsgBoxResult.Yes Then

            ' This is a soft delete: the row stays in the table with delete_flag '1', so the
            ' duplicate check and the id lookup in save, which filter on '0', no longer see it.
            sql = " Update Other_Accounts set delete_flag='1',delete_user=@User,delete_date =@Delete_Date where id= @Id"
            cmd = New SqlCommand(sql, con)
            ' Records the logged-in user name from the login form, upper-cased.
            cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
            ' CStr(Now) stores the current local time as text in the current culture's format.
            cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Id", T_S_ID.Text.ToString())
            con.Open()
            ' Unlike save and update, this has no Finally, so if the update throws, the connection
            ' is left open.
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Account Successfully Deleted", MsgBoxStyle.Information, "")
            Me.Close()
        End If
    End Sub
    Private Sub B_Close1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

End Class
