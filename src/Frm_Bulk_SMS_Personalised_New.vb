' Sends a personalised bulk SMS and then stages a report of what was sent. On load, the form fills
' the sender-ID and group combo boxes from setup tables. The send button works out a new batch
' number and reads the clients, either all of them or those in the chosen group. It then sends one
' message per client with a usable mobile number. Load_Grid runs after that and relies on the
' Bulk_ID field set by the send: it copies that batch's detail rows into Z_Bulk_SMS and closes the
' form.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Bulk_SMS_Personalised_New

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    Dim Mob As String
    Dim Mobiles_String As String
    ''' <summary>
    ''' Batch number for the current send, shared between Button1_Click and Load_Grid; stored as
    ''' text.
    ''' </summary>
    Dim Bulk_ID As String

    Private Sub Frm_Bulk_SMS_Personalised_New_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        'Open Connection String
        con = New SqlConnection()
        ' The connection string is the first entry in appSettings, read by position rather than by
        ' key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ''' GET SENDER ID DATA '''

        sql = " select Sender_Id FROM Setup_Sender_Id "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable
        dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt

        'load data to combo box
        Try
            Dim x As Integer = 0
            ' This Do loop runs its body before testing, and it stops once x equals Rows.Count -
            ' 1, which leaves out the grid's blank new row. Any exception raised inside, for
            ' example on a null cell, is swallowed by the empty Catch. The items added before the
            ' exception stay in the combo box.
            Do
                CB_Sender_ID.Items.Add(DG_Temp.Item(0, x).Value.ToString)
                x += 1
            Loop Until x = DG_Temp.Rows.Count - 1
        Catch
        End Try


        ''' GET GROUP DATA '''

        sql = " select Groups FROM Setup_Group where delete_Flag='0' order by Groups asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As DataTable
        dt2 = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG.DataSource = dt2

        'Display Data
        Try
            Dim y As Integer = 0
            Do
                CB_Group.Items.Add(DG.Item(0, y).Value.ToString)
                y += 1
            Loop Until y = DG.Rows.Count - 1
        Catch
        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If T_SMS_Body_1.Text = "" Or T_SMS_Body_2.Text = "" Then
            LocalizedMsgBox("SMS Body is mandatory", vbInformation)
            Exit Sub
        End If

        If CB_Sender_ID.Text = "" Then
            LocalizedMsgBox("Sender ID is mandatory", vbInformation)
            Exit Sub
        End If

        ' MAX returns NULL on an empty table; ToString then gives "", so the first batch becomes
        ' "1". If the largest number is 41, CInt gives 41 and the new batch is "42".
        sql = " select max(Bulk_ID) from Bulk_SMS_Details "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable
        dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt

        Bulk_ID = DG_Temp.Item(0, 0).Value.ToString

        If Bulk_ID = "" Then
            Bulk_ID = "1"
        Else
            Bulk_ID = CInt(Bulk_ID) + 1
        End If

        ' When no group is chosen, every client not flagged as deleted is read; otherwise the
        ' group is passed as a parameter.
        If CB_Group.Text = "" Then
            sql = " select Mobile,Name from Clients where delete_Flag='0' "
        Else
            sql = " select Mobile,Name from Clients where delete_Flag='0' and Groups = @Groups"
        End If

        cmd = New SqlCommand(sql, con)
        If CB_Group.Text <> "" Then
            cmd.Parameters.AddWithValue("@Groups", CB_Group.Text)
        End If
        adp = New SqlDataAdapter(cmd)
        Dim result As String
        Dim dt2 As DataTable
        dt2 = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp.DataSource = dt2

        Dim y As Integer = 0
        ' Count - 1 skips the grid's blank new-row placeholder.
        Do While y < DG_Temp.Rows.Count - 1

            Mob = DG_Temp.Item(0, y).Value.ToString.Trim

            ' Only eight-character numbers are accepted. "03123456" loses its leading 0 and
            ' becomes "9613123456", while "71123456" becomes "96171123456". Numbers of any other
            ' length jump to Cont and are skipped without being sent.
            If Mob.StartsWith("03") And Mob.Length = 8 Then
                Mob = "961" + Mob.Substring(1, 7)
            ElseIf Mob.Length = 8 Then
                Mob = "961" + Mob
            Else
                GoTo Cont
            End If

            ' Mobiles_String is cleared after every send, so each call carries exactly one number.
            If Mobiles_String = "" Then
                Mobiles_String = Mob
            Else
                Mobiles_String = Mobiles_String + "," + Mob
            End If

            Dim CName As String = DG_Temp.Item(1, y).Value.ToString.Trim

            ' With no name on record only the second body is sent. Otherwise the text is body 1, a
            ' space, the name, ", " and body 2: "Dear" + "X" + "offer" gives "Dear X, offer".
            If CName = "" Then
                result = FnSendSMSType3(Bulk_ID, Mobiles_String, T_SMS_Body_2.Text, CB_Sender_ID.Text)
            Else
                result = FnSendSMSType3(Bulk_ID, Mobiles_String, T_SMS_Body_1.Text + " " + CName + ", " + T_SMS_Body_2.Text, CB_Sender_ID.Text)
            End If
            Mobiles_String = ""
Cont:
            y += 1

        Loop

        LocalizedMsgBox("SMS Sending Process Finalized, Report will be populated Shortly", vbInformation)

        ' Load_Grid must run after the sends, because it reads rows under the Bulk_ID set above.
        Load_Grid()

        Me.Close()

    End Sub

    ''' <summary>
    ''' Rebuilds the Z_Bulk_SMS staging table for the current Bulk_ID, tagging each row with the
    ''' batch's row count.
    ''' </summary>
    Public Sub Load_Grid()

        ''' Load Result '''

        'Delete Old Data
        sql = "Delete Z_Bulk_SMS"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ''' Insert New Data Log'''

        sql = "select Count(*) from Bulk_SMS_Details where  Bulk_ID=@Bulk_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As DataTable
        dt2 = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp.DataSource = dt2

        ' The count is kept as text and is written unchanged into the Total column of every staged
        ' row.
        Dim Toatl As String = DG_Temp.Item(0, 0).Value.ToString

        sql = "select * from Bulk_SMS_Details where  Bulk_ID=@Bulk_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable
        dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Column 0 is hidden in the grid. The insert below copies columns 1 to 7 by position, so
        ' the column order of Bulk_SMS_Details must match the insert's field list.
        DG.Columns(0).Visible = False

        Dim x As Integer = 0
        Do While x < DG.Rows.Count - 1

            ' The connection is opened and closed once per copied row.
            con.Open()
            Using cm = New SqlCommand("INSERT INTO Z_Bulk_SMS (Total,Bulk_ID, Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7,@val8)", con)
                cm.Parameters.AddWithValue("@val1", Toatl)
                cm.Parameters.AddWithValue("@val2", DG.Item(1, x).Value.ToString)
                cm.Parameters.AddWithValue("@val3", DG.Item(2, x).Value.ToString)
                cm.Parameters.AddWithValue("@val4", DG.Item(3, x).Value.ToString)
                cm.Parameters.AddWithValue("@val5", DG.Item(4, x).Value.ToString)
                cm.Parameters.AddWithValue("@val6", DG.Item(5, x).Value.ToString)
                cm.Parameters.AddWithValue("@val7", DG.Item(6, x).Value.ToString)
                cm.Parameters.AddWithValue("@val8", DG.Item(7, x).Value.ToString)
                cm.ExecuteNonQuery()
            End Using
            con.Close()
            x += 1
        Loop

        'Load Data
        sql = "select * from Bulk_SMS_Details where  id='0'"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt3 As DataTable
        dt3 = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt3)
        con.Close()
        DG.DataSource = dt3
        DG.Columns(0).Visible = False

        Me.Close()

    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub

    Private Sub CB_Sender_ID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Sender_ID.KeyPress
        ' Swallowing every key means a sender ID can only be chosen from the list.
        e.Handled = True
    End Sub

    Private Sub T_SMS_Body_1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_SMS_Body_1.KeyPress

        ' Character 39 is the apostrophe, which is blocked in the first body part.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
            Exit Sub
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub T_SMS_Body_2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_SMS_Body_2.KeyPress

        ' Input stops at 120 characters, but Backspace (character 8) still gets through so text
        ' can be deleted.
        If Len(T_SMS_Body_2.Text) >= 120 And Not Asc(e.KeyChar) = 8 Then
            e.Handled = True
            Exit Sub
        Else
            e.Handled = False
        End If

        ' Character 38, the ampersand, is blocked in the second body part.
        If Asc(e.KeyChar) = 38 Then
            e.Handled = True
            Exit Sub
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub T_SMS_Body_2_TextChanged(sender As Object, e As EventArgs) Handles T_SMS_Body_2.TextChanged

        ' The counter shows the length before trimming, so a paste of 150 characters briefly shows
        ' 150.
        T_Count.Text = T_SMS_Body_2.Text.Length

        If Len(T_SMS_Body_2.Text) >= 120 Then
            ' Cuts pasted text back to 120 characters. Setting Text fires this handler again, but
            ' at 120 the Substring call leaves the text unchanged.
            T_SMS_Body_2.Text = T_SMS_Body_2.Text.Substring(0, 120)

            Exit Sub
        End If

    End Sub

    Private Sub CB_Group_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Group.KeyPress
        ' As with the sender ID, a group can only be chosen from the list, or left blank to target
        ' all clients.
        e.Handled = True
    End Sub

    Private Sub CB_Group_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Group.SelectedIndexChanged

    End Sub

End Class
