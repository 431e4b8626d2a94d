' Saves the text typed in T_Remarks into the Remarks column of one Clients row, reads that column
' back, and shows it on the form that opened this one. Receiver picks the client id and the target
' control: the Client 360 screen's label, or the account screen's remarks box. Load must run
' before B_Update1 is clicked, because Load creates the connection that every query uses.
Imports System.Data.SqlClient
Public Class Frm_Customer_Remarks
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    Public Session_ID As String
    Public O_ID As String
    Public Type As String
    ''' <summary>
    ''' Only the exact text "Client 360" picks the Client 360 path; any other value, including
    ''' Nothing, updates the account screen instead.
    ''' </summary>
    Public Receiver As String
    Private Sub B_Update1_Click(sender As Object, e As EventArgs) Handles B_Update1.Click

        If Receiver = "Client 360" Then
            sql = "Update Clients Set Remarks=@Remarks
                        where id=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
            ' Appending "" passes the id as a string, so an id of Nothing is sent as an empty
            ' string rather than failing.
            cmd.Parameters.AddWithValue("@ID", Frm_Customer_360.C_ID & "")
            With con
                .Open()
                cmd.ExecuteNonQuery()
                .Close()
            End With
            sql = " select Remarks
                 From Clients Where id =@ID"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", Frm_Customer_360.C_ID & "")
            adp = New SqlDataAdapter(cmd)
            Dim ds As New DataTable
            With con
                .Open()
                ' The select runs once here and again inside Fill. Fill leaves an already open
                ' connection open, so the explicit Close still matters.
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(ds)
                .Close()
            End With

            ' A client row must exist for this id, or Rows(0) throws. A NULL Remarks value turns
            ' into "" through ToString, which clears the label.
            If ds.Rows(0)("Remarks").ToString <> "" Then
                Frm_Customer_360.L_Remarks.Text = ds.Rows(0)("Remarks").ToString
            Else
                Frm_Customer_360.L_Remarks.Text = ""
            End If
            LocalizedMsgBox("Remarks Successfully Updated", MsgBoxStyle.Information, "")
        Else
            sql = "Update Clients Set Remarks=@Remarks
                        where id=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
            ' The account path takes its id from Frm_Accounts_Client_New.Client_ID.
            cmd.Parameters.AddWithValue("@ID", Frm_Accounts_Client_New.Client_ID & "")
            With con
                .Open()
                cmd.ExecuteNonQuery()
                .Close()
            End With
            sql = " select Remarks
                 From Clients Where id =@ID"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", Frm_Accounts_Client_New.Client_ID & "")
            adp = New SqlDataAdapter(cmd)
            Dim ds As New DataTable
            With con
                .Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(ds)
                .Close()
            End With

            ' Like the Client 360 path, an empty stored value clears the account screen's
            ' remarks box.
            If ds.Rows(0)("Remarks").ToString <> "" Then
                Frm_Accounts_Client_New.T_Remarks.Text = ds.Rows(0)("Remarks").ToString
            Else
                Frm_Accounts_Client_New.T_Remarks.Text = ""
            End If
            LocalizedMsgBox("Remarks Successfully Updated", MsgBoxStyle.Information, "")
        End If
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    Dim ds As New DataTable
    Private Sub Frm_Customer_Remarks_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first entry in appSettings, by position rather than by key.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)
        ' Keeps the remarks form above the screen that opened it.
        Me.TopMost = True
    End Sub
End Class
