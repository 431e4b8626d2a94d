' Records transfers of inventory items to a client and reverses them, keeping stock, the client's
' two balances and the client statement in step. A transfer looks up a live item by barcode,
' prices it in USD and in 995 grams, inserts a transfer_Details row, lowers inventory Qty, adds
' both amounts to the client's balances and writes a debit statement line. Clicking a listed
' transfer soft-deletes it and undoes each of those effects with a matching credit line. All
' handlers share one connection and need C_ID set first. Each write runs as its own statement, so
' an exception part way leaves the earlier writes in place.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Operations_Transfer
    ''' <summary>
    ''' Shared by every handler: each query replaces sql, cmd and adp, while con is created once in
    ''' Load and opened and closed around every statement.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' C_ID is set from outside this form. An empty or Nothing value makes the transfer handler
    ''' warn and the search handler return without loading anything.
    ''' </summary>
    Public C_ID, O_ID As String
    Public Operation_Day As String
    Public Operation_Day_Order_ID As String
    Public Shift_ID As String
    Public Counter As String
    Public Entry_date As String
    ''' <summary>
    ''' Must run before any handler, because it creates the connection they all reuse.
    ''' </summary>
    Private Sub Frm_Operations_Transfer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is taken by position, as the first entry in appSettings.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' These are copies taken once at load, so later changes on the main form are not seen
        ' here. Of them, only Counter is written by this form, into each transfer row.
        Operation_Day = Frm_Main.Operation_Day
        Operation_Day_Order_ID = Frm_Main.Operation_Day_Order_ID
        Shift_ID = Frm_Main.Shift_Id
        Counter = Frm_Main.Counter
        ' Entry_date is set when the form loads and is taken again at each transfer and reversal.
        Entry_date = Now
    End Sub
    ''' <summary>
    ''' Show is non-modal, so this handler returns at once, without waiting for a client to be
    ''' picked.
    ''' </summary>
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        Frm_LookUp.Receiver = "Transfer Client New"
        Frm_LookUp.Show()
    End Sub
    Private Sub B_Transfer_Click(sender As Object, e As EventArgs) Handles B_Transfer.Click
        Dim ID_New, Description_New, Description_18K_959_New, C_Type_New, Qty_New, Weight_24K_New, Carat_New As String
        Dim Percentage_Weight_Agiar_New, Stock_Type, Labor_Selling_Price As String
        Dim Labor_Cost_Price As String
        Dim Total_995, Total_USD As String

        If C_ID = "" Then
            LocalizedMsgBox("Client Selection is mandatory", MsgBoxStyle.Information)
            Exit Sub
        End If
        If T_Barcode.Text = "" Then
            LocalizedMsgBox("Barcode is mandatory", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Only rows with delete_flag '0' are found, so soft-deleted items cannot be transferred.
        sql = " Select ID,Barcode, Category,  Description,Inventory_Type,G_Item_Type,Qty,G_Stock_Type,G_Weight_Gold,G_Loss,MD_Carat, OD_Carat, CS_Carat,  G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price,G_Margin_Profit,   T_Equivalent_Gold_18K,T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling,Fixed_Selling_Price,Fixed_Cost_Price  From Inventory I where Barcode = @Barcode and delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        adp = New SqlDataAdapter(cmd)
        Dim temp As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(temp)
        con.Close()
        DG_Temp.DataSource = temp
        ' DG_Temp serves only as a reader for query results. A row count of 1 is treated as no
        ' matching item and stops the transfer.
        If DG_Temp.RowCount = 1 Then
            LocalizedMsgBox("Invalid Reference Number", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Grid columns follow the SELECT order, so index 1 is Barcode, 3 Description, 4
        ' Inventory_Type, 5 G_Item_Type, 6 Qty, 7 G_Stock_Type, 8 G_Weight_Gold, 9 G_Loss, 13
        ' G_Labor_Cost_Fixed, 14 G_Labor_Cost_Price, 18 T_Equivalent_Gold_18K and 22
        ' T_Overall_Cost.
        ID_New = DG_Temp.Item(0, 0).Value.ToString
        Description_New = DG_Temp.Item(1, 0).Value.ToString
        Description_18K_959_New = DG_Temp.Item(3, 0).Value.ToString
        C_Type_New = DG_Temp.Item(4, 0).Value.ToString
        Stock_Type = DG_Temp.Item(5, 0).Value.ToString
        Qty_New = DG_Temp.Item(6, 0).Value.ToString
        Weight_24K_New = DG_Temp.Item(7, 0).Value.ToString
        Carat_New = DG_Temp.Item(8, 0).Value.ToString
        Percentage_Weight_Agiar_New = DG_Temp.Item(9, 0).Value.ToString

        Labor_Cost_Price = DG_Temp.Item(13, 0).Value.ToString
        Labor_Selling_Price = DG_Temp.Item(14, 0).Value.ToString
        ' For non-Purchase Order items, T_Equivalent_Gold_18K is scaled by 750/995 and then raised
        ' by G_Loss percent. For example, 10 with a loss of 5 gives 7.5377 and then 7.9146 grams,
        ' and the USD amount is T_Overall_Cost as stored.
        If C_Type_New <> "Purchase Order" Then
            Total_995 = DG_Temp.Item(18, 0).Value.ToString * 750 / 995
            Total_995 = Total_995 + (Percentage_Weight_Agiar_New * 0.01) * Total_995
            Total_USD = DG_Temp.Item(22, 0).Value.ToString
        Else
            ' Purchase Order items pass only when G_Stock_Type is exactly "18K".
            If Weight_24K_New <> "18K" Then
                LocalizedMsgBox("Transfer is allowed for 18K products only", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' For Purchase Order items the 995 amount is G_Weight_Gold times 750/995, and USD is
            ' G_Labor_Cost_Price times the weight plus G_Labor_Cost_Fixed. For example, 20 g at 5
            ' plus 10 gives 110.
            Total_995 = Carat_New * 750 / 995
            Total_USD = (Labor_Selling_Price * Carat_New) + Labor_Cost_Price
        End If

        ' The stock check runs after pricing. With 3 in stock, a request of 4 stops here and a
        ' request of 3 passes. CInt throws if either value is not numeric.
        If CInt(Qty_New) < CInt(T_Qty.Text) Then
            LocalizedMsgBox("Qty not available", MsgBoxStyle.Information)
            Exit Sub
        End If
        Entry_date = Now

        ' The @Barcode parameter receives the Barcode column and @Description the Description
        ' column. A Nothing Counter is stored as an empty string.
        sql = "Insert into transfer_Details (C_ID,entry_Date, Barcode, Inventory_ID, Description,Qty,Total_USD, Total_995,Counter,Modified_By,Delete_Flag) values (  @C_ID,@Entry_Date,@Barcode,@Inventory_ID,@Description,@Qty,@Total_USD,@Total_995,@Counter,@Modified_By,'0')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", C_ID)
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_date)
        cmd.Parameters.AddWithValue("@Barcode", Description_New)
        cmd.Parameters.AddWithValue("@Inventory_ID", ID_New)
        cmd.Parameters.AddWithValue("@Description", Description_18K_959_New)
        cmd.Parameters.AddWithValue("@Qty", T_Qty.Text)
        cmd.Parameters.AddWithValue("@Total_USD", Total_USD)
        cmd.Parameters.AddWithValue("@Total_995", Total_995)
        cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Stock is reduced relative to its current value.
        sql = "Update inventory set Qty = Qty - @Qty where id = @ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Qty", CInt(T_Qty.Text))
        cmd.Parameters.AddWithValue("@ID", ID_New)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' These values fill balance_before in the statement and are the base for the new balances.
        sql = "Select Account_Balance, Account_Balance_gold from clients where id=@C_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", C_ID)
        adp = New SqlDataAdapter(cmd)
        Dim Account_Balance, Account_Balance_Gold As String
        Dim temp1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(temp1)
        con.Close()
        DG_Temp.DataSource = temp1

        Account_Balance = DG_Temp.Item(0, 0).Value.ToString
        Account_Balance_Gold = DG_Temp.Item(1, 0).Value.ToString
        ' The new balances are the stored ones plus this transfer, rounded to 2 places. For
        ' example, 500 USD plus 110 gives 610. The text boxes both show the result and supply it
        ' to the update and statement insert below.
        T_Balance_USD.Text = Math.Round(CDbl(Account_Balance) + CDbl(Total_USD), 2)
        T_Balance_995.Text = Math.Round(CDbl(Account_Balance_Gold) + CDbl(Total_995), 2)

        sql = "Update Clients set Account_Balance=@Account_Balance, Account_Balance_Gold=@Account_Balance_Gold where id =@C_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Account_Balance", T_Balance_USD.Text)
        cmd.Parameters.AddWithValue("@Account_Balance_Gold", T_Balance_995.Text)
        cmd.Parameters.AddWithValue("@C_ID", C_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' The statement line records the USD amount as Debit and the grams as Debit_Grams, with
        ' Credit fixed at '0'. It uses the barcode as R_ID and 'Transfer' as the reference, so the
        ' reversal below can mirror it.
        sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams) values (@Entry_date,@Debit,'0',@Balance_Before,@Balance_After,'Transfer',@C_ID,@R_ID,'2',@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_date", Entry_date)
        cmd.Parameters.AddWithValue("@Debit", Total_USD)
        cmd.Parameters.AddWithValue("@Balance_Before", Account_Balance)
        cmd.Parameters.AddWithValue("@Balance_After", T_Balance_USD.Text)
        cmd.Parameters.AddWithValue("@C_ID", C_ID)
        cmd.Parameters.AddWithValue("@R_ID", Description_New)
        cmd.Parameters.AddWithValue("@Debit_Grams", Total_995)
        cmd.Parameters.AddWithValue("@Balance_Before_Grams", Account_Balance_Gold)
        cmd.Parameters.AddWithValue("@Balance_After_Grams", T_Balance_995.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Resets the inputs for the next item and reloads the list, so the new row appears at the
        ' top.
        T_Barcode.Clear()
        T_Qty.Text = "1"
        Call B_Search_Click(Nothing, Nothing)

    End Sub
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        If C_ID = "" Then
            Exit Sub
        End If
        ' The To date is extended to the last second of its day, so entries made on that day are
        ' included. The results are listed newest first.
        sql = " Select ID,Inventory_ID,Entry_Date, Barcode, Description, qty,Total_USd, Total_995,Modified_By from transfer_Details where delete_Flag='0' and C_ID=@C_ID and entry_Date between @From and @To order by id desc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", C_ID)
        cmd.Parameters.AddWithValue("@From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@To", DTP_TO.Text & " 11:59:59 PM")
        adp = New SqlDataAdapter(cmd)
        Dim temp As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(temp)
        con.Close()
        DG.DataSource = temp
        ' The delete handler reads this grid by position. The hidden columns 1 and 2 still hold
        ' the values it needs.
        DG.Columns(1).Visible = False
        DG.Columns(2).Visible = False
    End Sub
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click on the grid's last row does nothing.
        If (DG.SelectedRows(0).Index = DG.RowCount - 1) Then
            Exit Sub
        End If
        Dim Delete_Confirmation As Object
        Delete_Confirmation = LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Confirm Delete !")

        If Delete_Confirmation = MsgBoxResult.Yes Then
            ' Delete_Date takes its own call to Now as a string, separate from Entry_date, which
            ' dates the statement line.
            Entry_date = Now
            sql = " Update transfer_Details set Delete_Flag='1',Delete_Date=@Delete_Date,Delete_User =@Delete_User,Modified_By=@Modified_By where ID= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            ' Position 1 gives the transfer_Details ID, 2 the inventory ID, 4 the reference used
            ' as R_ID, 6 the quantity, and 7 and 8 the USD and gram amounts.
            cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Dim Qty As String
            Qty = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString

            sql = "Select Account_Balance, Account_Balance_gold from clients where id=@C_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim Account_Balance, Account_Balance_Gold As String
            Dim temp1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp1)
            con.Close()
            DG_Temp.DataSource = temp1
            Account_Balance = DG_Temp.Item(0, 0).Value.ToString
            Account_Balance_Gold = DG_Temp.Item(1, 0).Value.ToString
            ' The reversal subtracts the amounts recorded on the transfer row, not a recalculated
            ' price. For example, a balance of 610 less 110 returns to 500.
            T_Balance_USD.Text = Math.Round(CDbl(Account_Balance) - CDbl(DG.Item(7, DG.SelectedRows(0).Index).Value.ToString), 2)
            T_Balance_995.Text = Math.Round(CDbl(Account_Balance_Gold) - CDbl(DG.Item(8, DG.SelectedRows(0).Index).Value.ToString), 2)

            ' Stock is restored relative to its current value, as in the transfer.
            sql = "Update inventory set Qty = Qty + @Qty where id = @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Qty", CDbl(Qty))
            cmd.Parameters.AddWithValue("@ID", DG.Item(2, DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = "Update Clients set Account_Balance=@Account_Balance, Account_Balance_Gold=@Account_Balance_Gold where id =@C_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Account_Balance", T_Balance_USD.Text)
            cmd.Parameters.AddWithValue("@Account_Balance_Gold", T_Balance_995.Text)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Dim Temp As String
            Temp = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
            ' This line mirrors the transfer's debit line: the same amounts go into Credit and
            ' Credit_Grams with the debits at '0', under the reference 'Delete Transfer'.
            sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams) values (@Entry_date,'0',@Credit,@Balance_Before,@Balance_After,'Delete Transfer',@C_ID,@R_ID,'2','0',@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_date", Entry_date)
            cmd.Parameters.AddWithValue("@Credit", DG.Item(7, DG.SelectedRows(0).Index).Value.ToString)
            cmd.Parameters.AddWithValue("@Balance_Before", Account_Balance)
            cmd.Parameters.AddWithValue("@Balance_After", T_Balance_USD.Text)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            cmd.Parameters.AddWithValue("@R_ID", Temp)
            cmd.Parameters.AddWithValue("@Credit_Grams", DG.Item(8, DG.SelectedRows(0).Index).Value.ToString)
            cmd.Parameters.AddWithValue("@Balance_Before_Grams", Account_Balance_Gold)
            cmd.Parameters.AddWithValue("@Balance_After_Grams", T_Balance_995.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Reloads the list, so the soft-deleted row drops out of the grid.
            Call B_Search_Click(Nothing, Nothing)
        End If
    End Sub
End Class
