' Lets the user send one SMS text to every active mobile in either the other-contacts list or the
' clients list, chosen by the public receiver field. On load, the form fills the sender-ID combo
' and shows how many recipients there are. On send, it takes the next bulk number, converts each
' mobile to international form and passes them to Cls_Send_SMS_Broadnet in comma-joined batches.
' Load_Grid then copies that bulk's Bulk_SMS_Details rows into Z_Bulk_SMS. Each query opens and
' closes the one shared connection con, which Load creates, so Load must run before any other
' method.
Imports System.Configuration

Public Class Frm_Bulk_SMS_All
    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Set by the caller before the form loads; only "Other Contacts" and "Clients" select a
    ''' recipient query.
    ''' </summary>
    Public receiver As String
    ''' <summary>
    ''' Filled in by the send button and read by Load_Grid to pick the rows to copy.
    ''' </summary>
    Public Bulk_ID As String

    Dim Mob As String
    ''' <summary>
    ''' Comma-separated batch of normalized mobiles; cleared after each batch is sent.
    ''' </summary>
    Dim Mobiles_String As String
    Dim Result As String

    Private Sub ComboBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Language.KeyPress
        ' Swallowing every key press leaves the combo selectable from its list only.
        e.Handled = True
    End Sub

    Private Sub CB_Sender_ID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Sender_ID.KeyPress
        e.Handled = True
    End Sub

    Private Sub Frm_Bulk_SMS_Other_Contacts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlClient.SqlConnection
        ' The connection string is the first entry in appSettings, whatever its key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        'Combo Box
        sql = " select Sender_Id FROM Setup_Sender_Id "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dttable4 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dttable4)
        con.Close()
        DG_TEMP.DataSource = dttable4

        Try
            Dim d As Integer
            d = 0
            ' Reads rows 0 to Rows.Count - 2, treating the last grid row as holding no data; any
            ' read error ends the fill quietly.
            Do
                CB_Sender_ID.Items.Add(DG_TEMP.Item(0, d).Value.ToString())
                d = d + 1
            Loop Until d = DG_TEMP.Rows.Count - 1
        Catch
        End Try

        If CB_Sender_ID.Items.Count > 0 Then
            CB_Sender_ID.Text = CB_Sender_ID.Items(0)
        End If

        ' If receiver matches neither value, sql still holds the sender-ID query and that runs
        ' again here.
        If receiver = "Other Contacts" Then
            ' Other contacts whose mobile also belongs to an active client are left out, so nobody
            ' gets the text twice.
            sql = " select distinct(Mobile) from Other_Contacts where delete_Flag='0' and mobile not in (select mobile from clients where delete_Flag='0') "
        ElseIf receiver = "Clients" Then
            sql = " select distinct(Mobile) from Clients where delete_Flag='0' "
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)

        Dim dttable5 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dttable5)
        con.Close()
        DG_TEMP.DataSource = dttable5

        ' One less than RowCount, the same row count the send loop walks.
        T_Total_Clients.Text = DG_TEMP.RowCount - 1

    End Sub

    Private Sub T_SMS_Body_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_SMS_Body.KeyPress
        If CB_Language.Text = "Arabic" Then
            ' Arabic texts stop at 70 characters and others at 160; backspace (code 8) is still
            ' let through so the user can delete at the limit.
            If Len(Me.T_SMS_Body.Text) >= 70 And Not Asc(e.KeyChar) = 8 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            If Len(Me.T_SMS_Body.Text) >= 160 And Not Asc(e.KeyChar) = 8 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds Z_Bulk_SMS so it holds only the current Bulk_ID's detail rows, each tagged with
    ''' that bulk's row count in Total.
    ''' </summary>
    Sub Load_Grid()
        'RECORD THE BULK TABLE INTO Z_BULK_SMS OF NORMAL WITHOUT ATTACHMENT 

        sql = "Delete Z_Bulk_SMS"
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        'RETRIEVE TOTAL into z_bulk_sms
        sql = "select Count(*) from Bulk_SMS_Details where  Bulk_ID=@Bulk_ID"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Bulk_ID", If(Bulk_ID, ""))
        adp = New SqlClient.SqlDataAdapter(cmd)

        Dim dttable4 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dttable4)
        con.Close()
        DG_TEMP.DataSource = dttable4

        Dim Total As String
        ' The count query yields a single cell, read back through the grid.
        Total = DG_TEMP(0, 0).Value.ToString()


        sql = "select * from Bulk_SMS_Details where  Bulk_ID=@Bulk_ID"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Bulk_ID", If(Bulk_ID, ""))
        adp = New SqlClient.SqlDataAdapter(cmd)

        Dim dttable As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dttable)
        con.Close()
        DG.DataSource = dttable
        DG.Columns(0).Visible = False

        Dim i As Integer
        i = 0

        ' Grid columns 1 to 7 go, in order, to the seven insert columns after Total; column 0 is
        ' hidden and not copied.
        Do

            con.Open()
            Using command As SqlClient.SqlCommand = New SqlClient.SqlCommand("INSERT INTO Z_Bulk_SMS (Total,Bulk_ID, Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7,@val8)", con)
                command.Parameters.AddWithValue("@val1", Total)
                command.Parameters.AddWithValue("@val2", DG(1, i).Value.ToString())
                command.Parameters.AddWithValue("@val3", DG(2, i).Value.ToString())
                command.Parameters.AddWithValue("@val4", DG(3, i).Value.ToString())
                command.Parameters.AddWithValue("@val5", DG(4, i).Value.ToString())
                command.Parameters.AddWithValue("@val6", DG(5, i).Value.ToString())
                command.Parameters.AddWithValue("@val7", DG(6, i).Value.ToString())
                command.Parameters.AddWithValue("@val8", DG(7, i).Value.ToString())
                command.ExecuteNonQuery()
            End Using
            con.Close()

            i = i + 1

        Loop Until i = DG.Rows.Count - 1

        'ILA LAST DISPLAY
        sql = "select * from Bulk_SMS_Details where  id='0'"
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)

        Dim dttable3 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dttable3)
        con.Close()
        DG.DataSource = dttable3
        DG.Columns(0).Visible = False


    End Sub

    Private Sub T_SMS_Body_TextChanged(sender As Object, e As EventArgs) Handles T_SMS_Body.TextChanged

        ' The count is set before trimming; the trim changes Text, which fires this handler again
        ' and updates the count to the cut length.
        T_Count.Text = T_SMS_Body.Text.Length

        If CB_Language.Text = "Arabic" Then
            If Len(Me.T_SMS_Body.Text) < 70 Then
            Else
                ' Handles pasted text, which the KeyPress limit does not catch.
                Me.T_SMS_Body.Text = Me.T_SMS_Body.Text.Substring(0, 70)
            End If
        Else
            If Len(Me.T_SMS_Body.Text) < 160 Then
            Else
                Me.T_SMS_Body.Text = Me.T_SMS_Body.Text.Substring(0, 160)
            End If
        End If
    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        If CB_Language.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Language is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        If T_SMS_Body.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("SMS Body is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        If CB_Sender_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Sender ID is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        'FIRST OBTAIN NEW BULK NUMBER

        sql = " select max(Bulk_ID) from Bulk_SMS_Details "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)

        Dim dttable0 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dttable0)
        con.Close()
        DG_TEMP.DataSource = dttable0

        Bulk_ID = DG_TEMP(0, 0).Value.ToString()

        ' With no rows, max returns NULL, which reads as an empty string, so the first bulk is 1;
        ' otherwise, a max of 41 gives 42.
        If Bulk_ID = "" Then
            Bulk_ID = "1"
        Else
            Bulk_ID = CInt(Bulk_ID) + 1
        End If

        'Retrieve Other Contacts To Send SMS to 

        If receiver = "Other Contacts" Then
            sql = " select distinct(Mobile) from Other_Contacts where delete_Flag='0' and mobile not in (select mobile from clients where delete_Flag='0') "
        ElseIf receiver = "Clients" Then
            sql = " select distinct(Mobile) from Clients where delete_Flag='0' "
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)

        Dim dttable As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dttable)
        con.Close()
        DG_TEMP.DataSource = dttable

        Dim nb As String


        ' nb is assigned but not read in this method.
        nb = DG_TEMP.RowCount - 1


        ' Stops here when there are no recipients, so nothing is sent and Load_Grid does not run.
        If DG_TEMP.RowCount - 1 = 0 Then
            Exit Sub
        End If

        Dim i As Integer

        i = 0
        Do
            Mob = DG_TEMP(0, i).Value.ToString().Trim

            ' An 8-digit "03123456" becomes "9613123456", with the leading 0 dropped; an 8-digit
            ' "71123456" becomes "96171123456". Numbers of any other length are skipped.
            If Mob.StartsWith("03") And Mob.Length = 8 Then
                Mob = "961" & Mob.Substring(1, 7)
            ElseIf Mob.Length = 8 Then
                Mob = "961" & Mob
            Else
                GoTo Continue_Do
            End If


            If Mobiles_String = "" Then
                Mobiles_String = Mob
            Else
                Mobiles_String = Mobiles_String & "," & Mob
            End If

            'Send Bulk SMS 100 No at once

Continue_Do:
            i = i + 1

            ' i counts rows read, including skipped ones, so a batch goes out after each 100 rows.
            ' Arabic text is sent with FnSendSMSType4 and other text with FnSendSMSType3.
            If i Mod 100 = 0 Then
                If CB_Language.Text = "Arabic" Then
                    Result = Cls_Send_SMS_Broadnet.FnSendSMSType4(Bulk_ID, Mobiles_String, T_SMS_Body.Text, CB_Sender_ID.Text)
                Else
                    Result = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobiles_String, T_SMS_Body.Text, CB_Sender_ID.Text)
                End If
                Mobiles_String = ""

            End If

        Loop Until i = DG_TEMP.Rows.Count - 1


        ' Sends the last partial batch, for example rows 201 to 250 when there are 250 recipients.
        If Mobiles_String <> "" Then
            If CB_Language.Text = "Arabic" Then
                Result = Cls_Send_SMS_Broadnet.FnSendSMSType4(Bulk_ID, Mobiles_String, T_SMS_Body.Text, CB_Sender_ID.Text)
            Else
                Result = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobiles_String, T_SMS_Body.Text, CB_Sender_ID.Text)
            End If
        End If


        ' Any error while copying into Z_Bulk_SMS is ignored, so the form still closes after
        ' sending.
        Try
            Load_Grid()
        Catch
        End Try

        Me.Close()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
