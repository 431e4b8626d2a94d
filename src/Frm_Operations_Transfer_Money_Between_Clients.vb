' Transfers an amount from one client to another, writing a statement row and a balance update for
' each client. The two client ids and gold balances are public fields set by outside code, while
' current balances come from the form's text boxes, so both must be filled before Proceed is
' clicked. Load builds the shared connection and fills the warehouse list. Proceed reuses that
' connection for its four writes. Both lookup buttons open the shared lookup form, tagged with the
' side being chosen.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Operations_Transfer_Money_Between_Clients
    Dim sql, sql2, sql3 As String
    Dim Rest_API As String
    ''' <summary>
    ''' con is created only in the Load handler, so the Proceed handler depends on Load having run
    ''' first.
    ''' </summary>
    Dim con, con2, con3 As SqlConnection

    Public C_ID_From As String
    Public C_ID_To As String
    ''' <summary>
    ''' Gold balances are written unchanged as both the before and after gram values, since a
    ''' transfer moves no grams.
    ''' </summary>
    Public Balance_From_Gold As String
    Public Balance_To_Gold As String
    Dim cmd, cmd2, cmd3 As SqlCommand
    Dim adp, adp2, adp3 As SqlDataAdapter
    Private Sub B_Proceed_Click(sender As Object, e As EventArgs) Handles B_Proceed.Click
        ' In Visual Basic a Nothing string compares equal to "" with =, so ids never set are
        ' rejected here too.
        If C_ID_From = "" Or C_ID_To = "" Then
            LocalizedMsgBox("Client Selection is mandatory")
            Exit Sub
        End If

        ' Empty or non-numeric text is rejected before the negation below.
        If T_Amount.Text = "" OrElse Not IsNumeric(T_Amount.Text) Then
            LocalizedMsgBox("Amount is mandatory")
            Exit Sub
        End If

        ' The entered amount is negated in place, and the negated text is what goes into the
        ' remarks, the Credit and Debit columns and both balance sums. For example, an entry of
        ' 100 becomes -100.
        T_Amount.Text = -1 * T_Amount.Text
        ' The current date and time is turned into text using the running culture's format.
        Dim S_Date As String = Now
        Dim Remarks As String = " Transfer " & Frm_Main.Main_Currency_Label & T_Amount.Text & " From " & T_Client_From.Text & " To " & T_Client_To.Text
        ' Visual Basic converts both strings to numbers to subtract them. With a From balance of
        ' 500 and an entry of 100 (now -100), New_Balance is 600.
        Dim New_Balance As String = T_Balance_Client_From.Text - T_Amount.Text

        ' With a To balance of 300 and the amount at -100, New_Balance2 is 200.
        Dim New_Balance2 As String = CDbl(T_Balance_Client_To.Text) + CDbl(T_Amount.Text)

        ' 1 ) Balance for client 1 
        sql = " Insert Into Client_Statement ( Warehouse,Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams) values (@Warehouse,@Remarks,@Entry_date,'0',@Credit,@Balance_Before,@Balance_After,'Transfer From',@C_ID,'0','3','0','0',@Balance_Before_Grams,@Balance_After_Grams)"
        ' The four writes share one transaction on con, so a failure part way leaves none of
        ' them written.
        con.Open()
        Dim tx As SqlTransaction = con.BeginTransaction()
        Try
        cmd = New SqlCommand(sql, con, tx)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Remarks", Remarks)
        cmd.Parameters.AddWithValue("@Entry_date", S_Date)
        cmd.Parameters.AddWithValue("@Credit", T_Amount.Text)
        cmd.Parameters.AddWithValue("@Balance_Before", T_Balance_Client_From.Text)
        cmd.Parameters.AddWithValue("@Balance_After", New_Balance)
        cmd.Parameters.AddWithValue("@C_ID", C_ID_From)
        ' If turns a Nothing gold balance into an empty string, so a value is always bound to the
        ' parameter.
        cmd.Parameters.AddWithValue("@Balance_Before_Grams", If(Balance_From_Gold, ""))
        cmd.Parameters.AddWithValue("@Balance_After_Grams", If(Balance_From_Gold, ""))
        cmd.ExecuteNonQuery()

        sql = "Update Clients set Last_Transaction_Date=@Last_Transaction_Date,
            account_balance = @Account_Balance
             where id= @ID"
        cmd = New SqlCommand(sql, con, tx)
        cmd.Parameters.AddWithValue("@Last_Transaction_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Account_Balance", New_Balance)
        cmd.Parameters.AddWithValue("@ID", C_ID_From)
        cmd.ExecuteNonQuery()

        ' 2 ) Balance for client 2 
        sql = " Insert Into Client_Statement ( Warehouse,Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams) values (@Warehouse,@Remarks,@Entry_date,@Debit,'0',@Balance_Before,@Balance_After,'Transfer To',@C_ID,'0','3','0','0',@Balance_Before_Grams,@Balance_After_Grams)"
        cmd = New SqlCommand(sql, con, tx)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Remarks", Remarks)
        cmd.Parameters.AddWithValue("@Entry_date", S_Date)
        cmd.Parameters.AddWithValue("@Debit", T_Amount.Text)
        cmd.Parameters.AddWithValue("@Balance_Before", T_Balance_Client_To.Text)
        cmd.Parameters.AddWithValue("@Balance_After", New_Balance2)
        cmd.Parameters.AddWithValue("@C_ID", C_ID_To)
        cmd.Parameters.AddWithValue("@Balance_Before_Grams", If(Balance_To_Gold, ""))
        cmd.Parameters.AddWithValue("@Balance_After_Grams", If(Balance_To_Gold, ""))
        cmd.ExecuteNonQuery()

        sql = "Update Clients set Last_Transaction_Date=@Last_Transaction_Date,
            account_balance = @Account_Balance
             where id= @ID"
        cmd = New SqlCommand(sql, con, tx)
        cmd.Parameters.AddWithValue("@Last_Transaction_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Account_Balance", New_Balance2)
        cmd.Parameters.AddWithValue("@ID", C_ID_To)
        cmd.ExecuteNonQuery()
            tx.Commit()
        Catch
            tx.Rollback()
            Throw
        Finally
            ' Closing in Finally frees the connection on both paths, so a later Proceed can open
            ' it again.
            con.Close()
        End Try

        LocalizedMsgBox("Transfer Done Successfully")
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles BP_utton1.Click
        ' The Receiver text tells the lookup form which side of the transfer is being picked.
        Frm_LookUp.Receiver = "Transfer Money To"
        Frm_LookUp.Show()
    End Sub

    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        Frm_LookUp.Receiver = "Transfer Money From"
        Frm_LookUp.Show()
    End Sub

    Private Sub Frm_Operations_Transfer_Money_Between_Clients_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first entry in the application's appSettings.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        ' The warehouse box is locked only when the general update switch is "OFF" and dynamic
        ' warehouses are not enabled.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        CB_Warehouse.Items.Clear()
        sql = " select Warehouse FROM Setup_warehouses Where Delete_Flag='0' Order by Warehouse asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt)
        con.Close()
        DG_TEMP.DataSource = Dt
        Try
            Dim i As Integer = 0
            ' This loop adds grid rows from index 0 up to Rows.Count - 2. Any exception, such as
            ' indexing an empty grid, ends it silently in the empty Catch, leaving the items added
            ' so far.
            Do
                CB_Warehouse.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch : End Try

    End Sub

End Class
