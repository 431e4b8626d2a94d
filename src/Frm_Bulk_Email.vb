' Emails client addresses from the database in one pass, with an optional single attached file,
' and can send one test message first. On load the form fills the group list and the warehouse
' combo. Calculate_Clients then loads the distinct client emails into DG_Temp, filtered by group
' or else by warehouse, and shows the count. Changing the group text reruns that query. The send
' button walks DG_Temp, so the recipients are whatever the last Calculate_Clients call loaded.
' Every query reuses the shared connection, command and adapter fields.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Bulk_Email
    Dim OpenFileDialog1 As New OpenFileDialog()
    Dim FolderBrowserDialog1 As New FolderBrowserDialog()
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Int32
    Dim Mail As String
    Dim Mobiles_String As String
    Dim Mobiles_String_Int As String
    Dim Bulk_ID As String
    ''' <summary>
    ''' Holds the address currently being sent to; both send handlers overwrite it before each send
    ''' call.
    ''' </summary>
    Public Email
    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs)

        Me.Close()
    End Sub

    Private Sub CB_Group_TextChanged(sender As Object, e As EventArgs) Handles CB_Group.TextChanged
        Call Calculate_Clients()
    End Sub

    Private Sub Frm_Bulk_Email_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)
        ' The warehouse picker is shown only when the main form's warehouse setting is "1". It
        ' stays read-only when general warehouse updates are "OFF", unless dynamic warehouses are
        ' on.
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' Preselecting the user's default warehouse means that, with no group chosen, the first
        ' client count is limited to that warehouse.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        sql = " select Groups FROM Setup_Group where delete_Flag='0' order by Groups asc "

        cmd = New SqlCommand(sql, con)

        adp = New SqlDataAdapter(cmd)

        Dim dt As DataTable = New DataTable

        Try
            con.Open()

            adp.SelectCommand.ExecuteNonQuery()

            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        DG.DataSource = dt

        Dim i As Integer

        ' Copies the first grid column into the group combo, stopping one short of the grid's row
        ' count: with 4 grid rows, rows 0, 1 and 2 are added. Any exception here ends the filling
        ' quietly and keeps the items already added.
        Try
            With Me.CB_Group

                i = 0
                Do
                    Me.CB_Group.Items.Add(Me.DG.Item(0, i).Value.ToString)

                    i = i + 1
                Loop Until (i = DG.Rows.Count - 1)

            End With
        Catch ex As Exception

        End Try
        ' Runs after the combo is filled, so the first count uses the preselected warehouse.
        Call Calculate_Clients()
    End Sub
    Private Sub B_Send_Click(sender As Object, e As EventArgs) Handles B_Send.Click


        If T_EMAIL_Body.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Email Body is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_EMAIL_SUBJECT.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Email Subject is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If


        Dim Subject_ As String
        Dim Body_ As String




        Subject_ = Me.T_EMAIL_SUBJECT.Text
        Body_ = Me.T_EMAIL_Body.Text

        Dim i As Integer


        i = 0
        ' Stops before the grid's last row, matching the count in T_TOTAL_CLIENTS: 11 grid rows
        ' give 10 sends.
        Do While i < DG_Temp.Rows.Count - 1

            Email = DG_Temp.Item(0, i).Value.ToString.Trim 'EMAIL

            ' An empty attachment path selects the no-attachment sender; otherwise the same file
            ' is attached to every message.
            If T_Directory.Text = "" Then
                Call C_Send_Email.Fn_Send_Email_No_Attachment("0", Subject_, Body_, Email) 'SEND EMAIL
            Else
                Call C_Send_Email.Fn_Send_Email("0", Subject_, Body_, T_Directory.Text, Email)  'SEND EMAIL
            End If


            i = i + 1
        Loop

        ' Appears only after every send call has returned; the form then closes.
        Cls_Other_Functions.LocalizedMsgBox("Email Sending in progress...Please wait until page is closed", MsgBoxStyle.Information, "")

        Me.Close()
    End Sub

    Private Sub T_EMAIL_Body_TextChanged(sender As Object, e As EventArgs) Handles T_EMAIL_Body.TextChanged

    End Sub

    Private Sub B_Browse_Click(sender As Object, e As EventArgs) Handles B_Browse.Click
        ' The filter is labelled as images but matches any file.
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()
        T_Directory.Text = OpenFileDialog1.FileName
    End Sub
    Private Sub B_CLOSE_Click_1(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub
    Sub Calculate_Clients()

        ' A group, if given, takes precedence, and the warehouse filter applies only when the
        ' group text is empty. With neither, the query returns all undeleted clients. Every branch
        ' keeps only non-empty addresses containing "@", and distinct removes duplicates.
        If Me.CB_Group.Text <> "" Then

            sql = " select distinct (email) from Clients where delete_Flag='0'
and Groups =@Groups
  and email<>'' and email like '%@%' 
"
        ElseIf Me.CB_Warehouse.Text <> "" Then

            sql = " select distinct (email) from Clients where delete_Flag='0'
                        and warehouse =@Warehouse
  and email<>'' and email like '%@%'
                    "
        Else
            sql = " select distinct (email) from Clients where delete_Flag='0'  
                    and (email<>'' and email like '%@%') "
        End If
        cmd = New SqlCommand(sql, con)
        ' Both parameters are added every time; the warehouse branch and the unfiltered branch
        ' ignore the ones they do not reference.
        cmd.Parameters.AddWithValue("@Groups", Me.CB_Group.Text)
        cmd.Parameters.AddWithValue("@Warehouse", Me.CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)

        Dim dt As DataTable = New DataTable

        Try
            con.Open()

            adp.SelectCommand.ExecuteNonQuery()

            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        DG_Temp.DataSource = dt
        ' The count leaves out the grid's last row, so it equals the number of addresses the send
        ' loop visits.
        Me.T_TOTAL_CLIENTS.Text = DG_Temp.RowCount - 1
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If T_EMAIL_Body.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Email Body is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_EMAIL_SUBJECT.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Email Subject is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        Dim Subject_ As String
        Dim Body_ As String

        Subject_ = Me.T_EMAIL_SUBJECT.Text
        Body_ = Me.T_EMAIL_Body.Text

        ' Sends one message to the typed test address only, using the same attachment rule as the
        ' bulk send, and leaves the form open.
        Email = Me.T_Test_Email.Text

        If T_Directory.Text = "" Then
            Call C_Send_Email.Fn_Send_Email_No_Attachment("0", Subject_, Body_, Email) 'SEND EMAIL
        Else
            Call C_Send_Email.Fn_Send_Email("0", Subject_, Body_, T_Directory.Text, Email)  'SEND EMAIL
        End If
    End Sub
End Class
