' Lets a user choose a customer, record a manual loyalty-points adjustment, and view that
' customer's point history. C_ID and Mobile are public so they can be set from outside. While C_ID
' is empty, adding and grid loading do nothing. The Load handler must run first because it creates
' the one connection both methods reuse. Each adjustment reads the latest stored balance, appends
' a history row with before and after balances, optionally texts the new balance, then reloads the
' grid.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Operations_Adjustment_Customer_Loyalty_Points
    Dim sql As String
    Dim sql2 As String
    Dim sql3 As String
    Dim Rest_API As String
    Dim Sales_Sql As String
    Dim con As SqlConnection
    Dim con2 As SqlConnection
    Dim con3 As SqlConnection
    Dim cmd As SqlCommand
    Dim cmd2 As SqlCommand
    Dim cmd3 As SqlCommand
    Dim adp As SqlDataAdapter
    Dim adp2 As SqlDataAdapter
    Dim adp3 As SqlDataAdapter
    Public C_ID As String
    Public Mobile As String
    Private Sub BP_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        ' Sets the lookup's Receiver value before showing it; nothing on this form is filled here.
        Frm_LookUp.Receiver = "Loyalty Adjustment"
        Frm_LookUp.Show()

    End Sub

    Private Sub Frm_Operations_Adjustment_Customer_Loyalty_Points_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' Takes the first appSettings entry, so the order of entries in the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

    End Sub
    ''' <summary>
    ''' Rows come back oldest first by id, so the last grid row holds the current balance.
    ''' </summary>
    Sub Load_Grid()
        If C_ID <> "" Then
            sql = " Select  Entry_Date, Modified_By, Transaction_Type, Ref_ID, Amount, Balance_Before, Balance_After
FROM     Loyalty_History  Where C_ID =@C_ID order by id asc
"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()

            DG.DataSource = DT

        End If
    End Sub
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click

        If T_Amount.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Amount is mandatory", MsgBoxStyle.Information, "")

            Exit Sub
        End If

        If T_Remark.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Remark is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        If C_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Client is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' The newest row's Balance_After is the running balance; a customer with no history starts
        ' from 0.
        sql = "Select top 1 Balance_After from    Loyalty_History where C_ID=@C_ID order by id desc "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
        Finally
            con.Close()
        End Try
        Dim bal As String

        If DT.Rows.Count > 0 Then
            bal = DT.Rows(0).ItemArray(0)
        Else
            bal = 0
        End If

        ' Example: a stored balance of 120 plus an amount of -30.4 gives 89.6, which CInt rounds
        ' to 90; a negative amount lowers the balance.
        Dim New_Bal As String = CInt(CDbl(bal) + CDbl(T_Amount.Text))

        sql = " Insert into    Loyalty_History (C_ID, Entry_Date, Modified_By,  
                    Transaction_Type, Ref_ID, Amount, Balance_Before, Balance_After
                        ) 
                    Values ( @C_ID, @Entry_Date, @Modified_By,
                            'Adjustment','0', @Amount, @Balance_Before, @Balance_After
                        )"


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        ' The entry date is sent as the text of Now in the current culture's format.
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@Amount", T_Amount.Text)
        cmd.Parameters.AddWithValue("@Balance_Before", bal)
        cmd.Parameters.AddWithValue("@Balance_After", New_Bal)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        If CB_SMS.Checked = True Then

            Dim Message As String = "Dear " & T_Client_Name.Text & vbNewLine & "Your loyalty points balance is :" & New_Bal
            Dim ReciverNumber As String = Mobile

            ' Only 8-character numbers get a message: "03123456" loses its leading zero and
            ' becomes "9613123456".
            If Mobile IsNot Nothing AndAlso Mobile.Length = 8 Then

                If ReciverNumber.StartsWith("0") Then
                    ReciverNumber = ReciverNumber.Substring(1)
                End If
                ReciverNumber = "961" & ReciverNumber

                Dim Res As String = Cls_Send_SMS_Broadnet.FnSendSMSType3("0", ReciverNumber, Message, Frm_Main.Sender_ID)

            End If

        End If

        ' Reloading shows the row just inserted.
        Load_Grid()

    End Sub


End Class
