' Zeroes the balance of every client whose balance lies between two typed amounts, after a Yes/No
' confirmation. Load builds the shared connection, and the reset click opens it only for the
' single update.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Operations_Adjustment_Clients_Reset_Account_Balance
    Dim sql As String

    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Frm_Clients_Reset_Account_Balance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The first appSettings entry is used as the connection string.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click

        ' Only blank fields are rejected. Non-numeric text is not checked here and is sent as a
        ' text parameter.
        If T_AMOUNT_FROM.Text = "" Or T_AMOUNT_TO.Text = "" Then

            Cls_Other_Functions.LocalizedMsgBox("Amounts are mandatory")
            Exit Sub
        End If
        ' DefaultButton2 makes No the default button, so pressing Enter cancels the reset.
        If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to proceed with Reset for all account between " + T_AMOUNT_FROM.Text + " and " + T_AMOUNT_TO.Text + " ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then


            ' BETWEEN includes both ends, so From 10 and To 50 resets 10, 50 and everything
            ' between. If From is above To, no rows match.
            sql = "update Clients Set Account_Balance=0  where Account_Balance between @AmountFrom and @AmountTo "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@AmountFrom", T_AMOUNT_FROM.Text)
            cmd.Parameters.AddWithValue("@AmountTo", T_AMOUNT_TO.Text)

            Try
                con.Open()
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            Cls_Other_Functions.LocalizedMsgBox("Amounts are reset to 0")

        End If
    End Sub
End Class
