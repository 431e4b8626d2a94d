' Lists finished special orders within a date range, optionally narrowed to one client, and
' revokes a chosen order. Search fills the DG grid. Clicking the action column of a row reads that
' order's client and reference, takes the latest debit logged for it, and writes it back as a
' credit. C_ID and the balance fields are shared between these steps, so the click handler depends
' on a prior search having filled the grid. The credit entry, the new client balances and the
' order's return to Pending are written in one transaction.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Public Class Frm_Operations_Return_Special_Maintenance_Order

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Client id shared across handlers: when non-empty the search is narrowed to it, and a row
    ''' click overwrites it with that row's client.
    ''' </summary>
    Public C_ID As String
    Public Receiver As String
    Dim ToTal_Selling As String
    ''' <summary>
    ''' Money and gram figures are held as strings; the subtractions in the click handler convert
    ''' them to numbers implicitly and store the results back as text.
    ''' </summary>
    Dim Balance_Before As String
    Dim Balance_After As String
    Dim Ref_Number As String
    Dim Total_USD As String
    Dim Total_Gold As String

    Dim Balance_Before_Gold As String
    Dim Balance_After_Gold As String

    Private Sub Frm_Operations_Return_Special_Maintenance_Order_Load(sender As Object, e As EventArgs) Handles Me.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Takes the first entry in the application's appSettings as the connection string; each
        ' command opens and closes the connection around itself rather than holding it open.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' An empty C_ID returns every client's finished, undeleted special orders in the range;
        ' otherwise the same columns come back for that client only. Currency column aliases
        ' follow Frm_Main.Main_Currency_Label.
        If C_ID = "" Then
            sql = "select p.ID, Entry_Date, C.Id as [Client_ID],C.Name, Product, Ref_Number, Qty, Description, Status,Account_Balance ,Account_Balance_Gold,Total_USD as [Total_" & Frm_Main.Main_Currency_Label & "],Total_USD_Only as [Total_" & Frm_Main.Main_Currency_Label & "_Only],Total_Gold, T_G_18K,T_G_24K,T_G_Labor,T_G_Total,T_D_CT,T_D_Price,T_D_Stones,T_D_Setting,T_D_Total,T_CS_CT,T_CS_Price,T_CS_Stones,T_CS_Setting,T_CS_Total,T_O_Pearl,T_O_Matrix,T_O_Other1,T_O_Other2,Total_Cost_USD as [Total_Cost_" & Frm_Main.Main_Currency_Label & "],Total_Cost_Gold from Special_Order P, Clients C where Type='Special Order' and C.ID = p.Client_ID and p.Entry_Date >= @From and p.Entry_Date < @To and  p.delete_flag='0' and p.status='Finished' order by P.id asc"
        Else
            sql = "select p.ID, Entry_Date, C.Id as [Client_ID], C.Name, Product, Ref_Number, Qty, Description, Status,Account_Balance,Account_Balance_Gold,Total_USD as [Total_" & Frm_Main.Main_Currency_Label & "] ,Total_USD_Only as [Total_" & Frm_Main.Main_Currency_Label & "_Only],Total_Gold, T_G_18K,T_G_24K,T_G_Labor,T_G_Total,T_D_CT,T_D_Price,T_D_Stones,T_D_Setting,T_D_Total,T_CS_CT,T_CS_Price,T_CS_Stones,T_CS_Setting,T_CS_Total,T_O_Pearl,T_O_Matrix,T_O_Other1,T_O_Other2,Total_Cost_USD as [Total_Cost_" & Frm_Main.Main_Currency_Label & "],Total_Cost_Gold from Special_Order P, Clients C where Type='Special Order' and C.ID = p.Client_ID and p.status='Finished' and c.id=@C_ID and p.Entry_Date >= @From and p.Entry_Date < @To and  p.delete_flag='0' order by P.id asc"
        End If


        cmd = New SqlCommand(sql, con)
        ' The upper bound is the start of the day after To, so the whole of the To day is included.
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1))
        ' @C_ID is added only when the second query, which refers to it, was chosen.
        If C_ID <> "" Then
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
        End If
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt

    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Ignores header clicks and clicks outside Column1.
        If e.RowIndex < 0 OrElse e.ColumnIndex <> Column1.Index Then Exit Sub
        ' Values are read by grid column index, which counts the grid's own columns, so adding or
        ' moving a column ahead of these shifts which field is read. The selected row, not
        ' e.RowIndex, supplies them.
        C_ID = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
        Ref_Number = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
        'get Client Total
        Try
            ' Rows come newest first, so row 0 is the most recent 'Special Order' statement entry
            ' for this reference; its Debit and Debit_Grams become the amounts to give back.
            sql = " SELECT  Debit, Debit_Grams FROM   Client_Statement WHERE  (R_ID = @R_ID) AND (Reference = 'Special Order') order by id desc"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@R_ID", Ref_Number)
            adp = New SqlDataAdapter(cmd)
            Dim dt2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            ' DG_Temp serves only as a scratch grid for reading the first row's cells.
            DG_Temp.DataSource = dt2
            Total_USD = DG_Temp.Item(0, 0).Value.ToString
            Total_Gold = DG_Temp.Item(1, 0).Value.ToString
        Catch ex As Exception
            ' Reached when no statement entry exists (reading row 0 then fails) or the query
            ' fails; the return then credits zero, leaving both balances unchanged.
            con.Close()
            Total_USD = "0"
            Total_Gold = "0"
        End Try

        sql = "Select account_balance,Account_Balance_Gold from clients where id=@C_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", C_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        DG_Temp.DataSource = dt1
        Balance_Before = DG_Temp.Item(0, 0).Value.ToString
        ' Example: a balance of 500 and a debit of 120 give 380; gold is handled the same way in
        ' grams.
        Balance_After = Balance_Before - Total_USD

        Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString
        Balance_After_Gold = Balance_Before_Gold - Total_Gold

        ' Records the return as a credit with zero debit, tagged 'Return SO' under the same
        ' reference, with before and after balances for both money and grams.
        sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,C_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'0',@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams,'Return SO',@C_ID,@R_ID,'2')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Credit", Total_USD)
        cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
        cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
        cmd.Parameters.AddWithValue("@Credit_Grams", Total_Gold)
        cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_Gold)
        cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_After_Gold)
        cmd.Parameters.AddWithValue("@C_ID", C_ID)
        cmd.Parameters.AddWithValue("@R_ID", Ref_Number)
        con.Open()
        ' If any of the three writes fails, all are rolled back and the exception is rethrown, so
        ' the success message and close are skipped; Finally closes the connection either way.
        Dim tx As SqlTransaction = con.BeginTransaction()
        Try
            cmd.Transaction = tx
            cmd.ExecuteNonQuery()

            ' The statement insert, this balance update and the status change run in one
            ' shared transaction.
            sql = " Update clients set Account_Balance = @Balance_After, Account_Balance_Gold =  @Balance_After_Gold where ID=@C_ID"
            cmd = New SqlCommand(sql, con, tx)
            cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
            cmd.Parameters.AddWithValue("@Balance_After_Gold", Balance_After_Gold)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            cmd.ExecuteNonQuery()

            sql = " Update Special_Order set Status='Pending' where id =@ID "
            cmd = New SqlCommand(sql, con, tx)
            ' Column 1 of the selected row supplies the order id; setting the order back to
            ' Pending removes it from the Finished-only search results.
            cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            cmd.ExecuteNonQuery()
            tx.Commit()
        Catch
            tx.Rollback()
            Throw
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("Order was successfully Revoked.", MsgBoxStyle.Information, "")
        Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles BP_Select.Click
        ' Opens the lookup form without waiting, with "Revoke SO" set as its receiver.
        Frm_LookUp.Receiver = "Revoke SO"
        Frm_LookUp.Show()
    End Sub
End Class
