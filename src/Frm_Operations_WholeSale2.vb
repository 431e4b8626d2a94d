' Builds a wholesale gold deal for one client. Each item is turned into a net fine-gold weight and
' a money amount and is written at once as a WholeSale_Details row. At save time the rows are
' posted together. Entry_Date, set when the form loads, groups this session's rows: Load_Details
' lists and totals them, and Button1_Click links them to a new WholeSale_Main row while updating
' the client's balances and statement in one transaction. Changes to the purity, weight, loss,
' labour and deal-type inputs rerun Check_Weight, and a timer can poll a serial scale to fill in
' the weight.
Imports System.Data.SqlClient
Imports System.IO.Ports

Public Class Frm_Operations_WholeSale2
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Mobile As String
    Public Address As String
    ''' <summary>
    ''' Client key used by every client query and insert here; it is Public and is not assigned
    ''' anywhere in this class.
    ''' </summary>
    Public C_ID As String
    Public C_ID_BC As String
    Public GP_ID_BC As String
    Public GPD_ID As String
    Public Receiver As String
    Public Balance_Before As String
    ''' <summary>
    ''' Holds Now() as text from load onward and is never reassigned here, so every detail row added
    ''' during this form's life carries the same value; Load_Details, the save's WS_ID link and the
    ''' header insert all key on it.
    ''' </summary>
    Public Entry_Date As String
    Dim Balance_Before_Gold As String
    Dim Balance_after_Gold As String
    ''' <summary>
    ''' Header ID returned by SCOPE_IDENTITY in the save and handed to the print form.
    ''' </summary>
    Dim WS_ID As String
    Dim blOpen_C As Boolean
    Dim blOpen_C1 As Boolean
    Dim blRtsEnabled_C As Boolean
    Dim blRtsEnabled_C1 As Boolean
    ''' <summary>
    ''' Opened by Check_Scale_Connectivity, read by Load_Balance_Connection_NEW and closed in
    ''' FormClosed; it stays Nothing when the scale is not set up or fails to open.
    ''' </summary>
    Public comPort1 As SerialPort
    Dim Buffer As String
    Dim Buying_Price_Per_Gram_Real As String
    Dim Safe_Gold_Balance_995 As String
    Dim Safe_Gold_Balance_22K As String
    Dim Safe_Gold_Balance_24K As String
    Dim Safe_Cheques_Balance As String
    Dim Cashier_Balance_Cheques As String

    Dim Safe_Gold_Balance_After_18K As String
    Dim Safe_Gold_Balance_After_21K As String
    Dim Safe_Gold_Balance_After_14K As String
    Dim Safe_Gold_Balance_After_24K As String
    Dim Safe_Gold_Balance_After_22K As String
    Dim Safe_Gold_Balance_After_995 As String
    Dim GP_995 As String
    Dim GP_22K As String
    Dim GP_24K As String
    Dim GP_18K As String
    Dim GP_14K As String
    Dim GP_21K As String
    Dim GP_ID As String
    Dim Balance_After As String
    Dim Safe_Gold As String
    Dim Safe_Usd_Balance As String
    Dim Safe_Gold_Balance_18K As String
    Dim Safe_Gold_Balance_21K As String
    Dim Safe_Gold_Balance_14K As String
    Dim Cashier_Balance_USD As String
    ''' <summary>
    ''' Set to 0 at load and to 1 only after a committed save; FormClosing checks it to decide
    ''' whether to prompt and soft-delete the session's rows.
    ''' </summary>
    Dim Save_Flag As Integer

    ''' <summary>
    ''' The factor must be set before the recompute, because Check_Weight divides by it.
    ''' </summary>
    Private Sub CB_Stock_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type.SelectedIndexChanged
        Check_Gold_Factor()
        Check_Weight()
    End Sub
    ''' <summary>
    ''' Maps the chosen purity to a fine-gold factor in thousandths. Choosing 995 also takes the
    ''' conversion rate from Check_Conversion_Rate, so returns keep 1000.
    ''' </summary>
    Sub Check_Gold_Factor()
        If CB_Stock_Type.Text = "995" Then
            T_Gold_Factor.Text = "995"
            Check_Conversion_Rate()
        ElseIf CB_Stock_Type.Text = "18K" Then
            T_Gold_Factor.Text = "750"
        ElseIf CB_Stock_Type.Text = "14K" Then
            T_Gold_Factor.Text = "585"
        ElseIf CB_Stock_Type.Text = "21K" Then
            T_Gold_Factor.Text = "875"
        ElseIf CB_Stock_Type.Text = "22K" Then
            T_Gold_Factor.Text = "916"
        ElseIf CB_Stock_Type.Text = "24K" Then
            T_Gold_Factor.Text = "999.99"
        ElseIf CB_Stock_Type.Text = "Silver" Then
            T_Gold_Factor.Text = "925"
        ElseIf CB_Stock_Type.Text = "Other" Then
            T_Gold_Factor.Text = ""
            ' Setting the weight fires T_Weight_TextChanged, so Check_Weight runs again from here.
            T_Weight.Text = "0"
        End If
    End Sub
    Private Sub T_Weight_TextChanged(sender As Object, e As EventArgs) Handles T_Weight.TextChanged
        Check_Weight()
    End Sub
    ''' <summary>
    ''' Recomputes net weight and labour from the inputs and runs on every input change. Non-numeric
    ''' text makes the late-bound arithmetic throw. The Catch then clears net weight and total
    ''' labour.
    ''' </summary>
    Sub Check_Weight()
        Try
            If T_Weight.Text <> "" Then
                If T_Gold_Factor.Text = "" Then Check_Gold_Factor()
                ' Late-bound: the 995 literal is stored as text and converted back when used as
                ' the divisor; an empty rate box keeps 995.
                Dim Conversion_Rate As String = 995
                If T_Conversion_Rate.Text <> "" Then Conversion_Rate = T_Conversion_Rate.Text

                ' Every purity uses the same weight × factor ÷ rate rounded to 2 places. For
                ' example, 10 g of 18K as a sale gives 10 × 750 / 995 = 7.537 → 7.54, and as a
                ' return gives 10 × 750 / 1000 = 7.50. An unmatched stock type, such as empty,
                ' leaves the net weight as it was.
                If CB_Stock_Type.Text = "995" Then
                    T_Weight_995.Text = Math.Round((T_Weight.Text * (T_Gold_Factor.Text / Conversion_Rate)), 2)
                ElseIf CB_Stock_Type.Text = "18K" Then
                    T_Weight_995.Text = Math.Round((T_Weight.Text * (T_Gold_Factor.Text / Conversion_Rate)), 2)
                ElseIf CB_Stock_Type.Text = "14K" Then
                    T_Weight_995.Text = Math.Round((T_Weight.Text * (T_Gold_Factor.Text / Conversion_Rate)), 2)
                ElseIf CB_Stock_Type.Text = "21K" Then
                    T_Weight_995.Text = Math.Round((T_Weight.Text * (T_Gold_Factor.Text / Conversion_Rate)), 2)
                ElseIf CB_Stock_Type.Text = "22K" Then
                    T_Weight_995.Text = Math.Round((T_Weight.Text * (T_Gold_Factor.Text / Conversion_Rate)), 2)
                ElseIf CB_Stock_Type.Text = "24K" Then
                    T_Weight_995.Text = Math.Round((T_Weight.Text * (T_Gold_Factor.Text / Conversion_Rate)), 2)
                ElseIf CB_Stock_Type.Text = "Silver" Or CB_Stock_Type.Text = "Other" Then
                    T_Weight_995.Text = "0"
                End If
            End If
            ' Loss is a percentage added on top of the net weight: 7.54 with loss 2 gives 7.54 +
            ' 0.1508 = 7.6908 → 7.69.
            If T_Loss.Text <> "" Then
                T_Weight_995.Text = Math.Round(T_Weight_995.Text + (T_Weight_995.Text * 0.01 * T_Loss.Text), 2)
            End If

            ' Labour is weight × rate, for example 10 g × 3 = 30. Silver also adds weight × the
            ' main form's silver selling price, and Other takes the labour text as the total as it
            ' stands.
            If T_Weight.Text <> "" And T_Labor.Text <> "" Then
                If CB_Stock_Type.Text = "Silver" Then
                    T_Total_Labor.Text = Math.Round(T_Weight.Text * T_Labor.Text + (T_Weight.Text * Frm_Main.Silver_925_Selling), 2)
                ElseIf CB_Stock_Type.Text = "Other" Then
                    T_Total_Labor.Text = T_Labor.Text
                Else
                    T_Total_Labor.Text = Math.Round(T_Weight.Text * T_Labor.Text, 2)
                End If
            End If

            ' Money-only needs a gold ounce value, which load copies from the main form. It moves
            ' the item's gold into money, so the row carries no fine weight.
            If CB_Money_Only.Checked = True And T_GOLD_OUNCE.Text <> "" And T_Labor.Text <> "" Then
                Dim Old_Weight_995 As String = T_Weight_995.Text
                T_Weight_995.Text = "0"
                ' For example, at an 18K price of 50 and 7.69 g: 50 * 995 / 750 * 7.69 = 510.10,
                ' which is added to total labour.
                Dim Old_G_Price_995_T As String = Math.Round(Frm_Main.Gold_Selling_18K * 995 / 750 * Old_Weight_995, 2)
                T_Total_Labor.Text = CDbl(T_Total_Labor.Text) + CDbl(Old_G_Price_995_T)
            End If
        Catch
            T_Weight_995.Clear()
            T_Total_Labor.Clear()
        End Try
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
    Private Sub T_Gold_Factor_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_Factor.TextChanged
        Check_Weight()
    End Sub

    Private Sub T_Loss_TextChanged(sender As Object, e As EventArgs) Handles T_Loss.TextChanged
        Check_Weight()
    End Sub

    ''' <summary>
    ''' ReadExisting returns only the characters already waiting and does not block. The filtered
    ''' reading goes into T_Weight, whose TextChanged reruns Check_Weight. A read or filter error is
    ''' ignored and leaves the weight unchanged, and the timer is switched back on each pass.
    ''' </summary>
    Sub Load_Balance_Connection_NEW()
        Try
            Buffer = ""
            Buffer += comPort1.ReadExisting()
        Catch
        End Try
        Try
            If Buffer <> "" Then
                T_Weight.Text = Cls_Filter_Balance_String.Filter_Balance(Buffer)
            End If
        Catch
        End Try
        Timer_Scale.Enabled = True
        Buffer = ""
    End Sub

    ''' <summary>
    ''' Sets the divisor Check_Weight uses: 1000 for returns, 995 otherwise.
    ''' </summary>
    Sub Check_Conversion_Rate()
        If RB_Return.Checked Then
            T_Conversion_Rate.Text = "1000"
        Else
            T_Conversion_Rate.Text = "995"
        End If
    End Sub
    ''' <summary>
    ''' Switching between the two radio buttons raises CheckedChanged on both, so the rate and
    ''' weights are recomputed twice.
    ''' </summary>
    Private Sub RB_Sales_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Sales.CheckedChanged
        Check_Conversion_Rate()
        Check_Weight()
    End Sub
    Private Sub RB_Return_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Return.CheckedChanged
        Check_Conversion_Rate()
        Check_Weight()
    End Sub

    Private Sub CB_Product_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Product.SelectedIndexChanged
        T_Description.Text = CB_Product.Text
    End Sub

    Private Sub CB_Money_Only_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Money_Only.CheckedChanged
        Check_Weight()
    End Sub

    Private Sub T_GOLD_OUNCE_TextChanged(sender As Object, e As EventArgs) Handles T_GOLD_OUNCE.TextChanged
        Check_Weight()
    End Sub

    ''' <summary>
    ''' Reads the client's current money and gold balances and opens the matching statement form.
    ''' When the main form's Client995 flag is "True", the 995 statement form is used and it also
    ''' receives the gold balance.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If C_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("You need to save your client first")
        Else
            sql = "Select Account_Balance, Account_balance_Gold From Clients where id=@C_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            Dim Account_Balance As String = dt.Rows(0).ItemArray(0)
            Dim Account_Balance_Gold As String = dt.Rows(0).ItemArray(1)
            If Frm_Main.Client995 = "True" Then
                Frm_Accounts_Client_Statement_995.T_Client_ID.Text = C_ID
                Frm_Accounts_Client_Statement_995.T_NAME.Text = T_Name.Text
                Frm_Accounts_Client_Statement_995.T_Account.Text = Account_Balance
                Frm_Accounts_Client_Statement_995.T_Account_995.Text = Account_Balance_Gold
                Frm_Accounts_Client_Statement_995.Show()
            Else
                Frm_Accounts_Client_Statement.T_Client_ID.Text = C_ID
                Frm_Accounts_Client_Statement.T_NAME.Text = T_Name.Text
                Frm_Accounts_Client_Statement.T_Account.Text = Account_Balance
                Frm_Accounts_Client_Statement.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the report's client box with the name and then calls the report's load handler
    ''' directly, so the report runs without a click.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Frm_Reports_Wholesale_Transcations_Details.T_Client.Text = T_Name.Text
        Frm_Reports_Wholesale_Transcations_Details.Show()
        Frm_Reports_Wholesale_Transcations_Details.B_Load_Report_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Errors from a poll are swallowed so the tick does not raise.
    ''' </summary>
    Private Sub Timer_Scale_Tick(sender As Object, e As EventArgs) Handles Timer_Scale.Tick
        Try
            Load_Balance_Connection_NEW()
        Catch
        End Try
    End Sub

    Private Sub T_Labor_TextChanged(sender As Object, e As EventArgs) Handles T_Labor.TextChanged
        Check_Weight()
    End Sub

    ''' <summary>
    ''' Saves the deal in one transaction, so a failure part-way writes nothing.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim msg, style, title, response
        msg = "Are you sure you want to save ?"
        style = MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical Or MsgBoxStyle.YesNo
        title = "Confirm !"    ' Define title.
        response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)
        If response = vbYes Then    ' User chose Yes.
            ' The connection opens before the transaction starts, and every command below is bound
            ' to tr so they commit or roll back together.
            con.Open()
            Dim tr As SqlTransaction = con.BeginTransaction()
            Try
            ' UPDLOCK holds the client row until commit or rollback, so another save for the same
            ' client waits here instead of reading the same starting balance.
            sql = "Select Account_balance,Account_balance_Gold from clients with (updlock) where id=@C_ID"
            cmd = New SqlCommand(sql, con, tr)
            ' A Nothing client becomes "", which matches no row and leads to the mandatory-client
            ' message.
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = If(C_ID, "")
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            If dt.Rows.Count = 0 Then
                tr.Rollback()
                con.Close()
                Cls_Other_Functions.LocalizedMsgBox("Client Selection is mandatory", vbInformation, "")
                Exit Sub
            End If
            ' Both totals come from Load_Details and are empty when no live items exist.
            If T_Total_Operation_Labor.Text = "" Or T_Total_Operation_Gold.Text = "" Then
                tr.Rollback()
                con.Close()
                Cls_Other_Functions.LocalizedMsgBox("No items added", vbInformation, "")
                Exit Sub
            End If
            ' The balances are read through DG_Temp bound to the result: column 0 is money and
            ' column 1 is gold.
            DG_Temp.DataSource = dt
            Balance_Before = DG_Temp.Item(0, 0).Value.ToString
            Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString
            ' The totals are added as they are. Returns are stored negative, so they lower the
            ' balance: for example, 1000 before plus a net total of 250 gives 1250.
            Balance_After = CDbl(Balance_Before) + CDbl(T_Total_Operation_Labor.Text)
            Balance_after_Gold = CDbl(Balance_Before_Gold) + CDbl(T_Total_Operation_Gold.Text)

            ' The trailing SELECT SCOPE_IDENTITY() makes ExecuteScalar return the new header ID.
            sql = "Insert into WholeSale_Main (
    Balance_Before,Balance_Before_Gold,Balance_After,Balance_After_Gold,
    Warehouse,Operation_Day,Operation_Day_Order_ID,Shift_ID,Counter,Entry_Date,Value_Date,C_ID,Total_Labor,Total_Weight,Delete_Flag,Modified_By) Values (
    @Balance_Before,  @Balance_Before_Gold,  @Balance_After,  @Balance_After_Gold,
    @Warehouse, @Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Counter,@Entry_Date,@Value_Date,@C_ID,@Total_Labor
    ,@Total_Weight,'0',@Modified_By)      ; SELECT SCOPE_IDENTITY()"

            cmd = New SqlCommand(sql, con, tr)
            cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Balance_Before
            cmd.Parameters.Add("@Balance_Before_Gold", SqlDbType.NVarChar).Value = Balance_Before_Gold
            cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = Balance_After
            cmd.Parameters.Add("@Balance_After_Gold", SqlDbType.NVarChar).Value = Balance_after_Gold
            cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
            cmd.Parameters.Add("@Operation_Day_Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
            cmd.Parameters.Add("@Shift_ID", SqlDbType.NVarChar).Value = Frm_Main.Shift_Id
            cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
            cmd.Parameters.Add("@Value_Date", SqlDbType.NVarChar).Value = DTP_Entry_Date.Text
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
            cmd.Parameters.Add("@Total_Labor", SqlDbType.NVarChar).Value = T_Total_Operation_Labor.Text
            cmd.Parameters.Add("@Total_Weight", SqlDbType.NVarChar).Value = T_Total_Operation_Gold.Text
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
            WS_ID = cmd.ExecuteScalar

            ' Links every detail row with this session's Entry_Date to the header, including rows
            ' already soft-deleted, because the filter is on the date only.
            sql = "Update WholeSale_Details set WS_ID=@WS_ID where entry_date =@Entry_Date "
            cmd = New SqlCommand(sql, con, tr)
            cmd.Parameters.Add("@WS_ID", SqlDbType.NVarChar).Value = WS_ID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
            cmd.ExecuteNonQuery()

            ' The net totals are posted as a debit with a credit of '0', both in money and in
            ' grams, and R_ID points back to the header.
            sql = " Insert Into Client_Statement ( Warehouse,Entry_date,Debit,Credit,balance_before,balance_after,Reference,
            C_ID,R_ID,Priority,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams) values (@Warehouse,@Entry_date,@Debit,'0',@balance_before,
         @balance_after,'Whole Sale Operation',
         @C_ID,@R_ID,'3',@Debit_Grams,'0',@balance_before_Grams,@balance_after_Grams)"

            cmd = New SqlCommand(sql, con, tr)
            cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
            cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = DTP_Entry_Date.Text
            cmd.Parameters.Add("@Debit", SqlDbType.NVarChar).Value = T_Total_Operation_Labor.Text
            cmd.Parameters.Add("@balance_before", SqlDbType.NVarChar).Value = Balance_Before
            cmd.Parameters.Add("@balance_after", SqlDbType.NVarChar).Value = Balance_After
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
            cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = WS_ID
            cmd.Parameters.Add("@Debit_Grams", SqlDbType.NVarChar).Value = T_Total_Operation_Gold.Text
            cmd.Parameters.Add("@balance_before_Grams", SqlDbType.NVarChar).Value = Balance_Before_Gold
            cmd.Parameters.Add("@balance_after_Grams", SqlDbType.NVarChar).Value = Balance_after_Gold
            cmd.ExecuteNonQuery()

            ' The client's stored balances become the computed after-values, saved as text along
            ' with the current time.
            sql = "Update Clients set Last_Transaction_Date=@Last_Transaction_Date,account_balance =@account_balance,account_balance_Gold =@account_balance_Gold  where id= @C_ID"
            cmd = New SqlCommand(sql, con, tr)
            cmd.Parameters.Add("@Last_Transaction_Date", SqlDbType.NVarChar).Value = CStr(Now())
            cmd.Parameters.Add("@account_balance", SqlDbType.NVarChar).Value = Balance_After
            cmd.Parameters.Add("@account_balance_Gold", SqlDbType.NVarChar).Value = Balance_after_Gold
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
            cmd.ExecuteNonQuery()
            tr.Commit()
            con.Close()
            Catch
                tr.Rollback()
                con.Close()
                Throw
            End Try

            ' Set before Me.Close so FormClosing skips both the prompt and the soft-delete.
            Save_Flag = 1
            ' The "1" layout setting chooses the dynamic print form; either form gets WS_ID before
            ' it is shown.
            If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
                Frm_Print_WholeSale_Transaction_Dynamic.WS_ID = WS_ID
                Frm_Print_WholeSale_Transaction_Dynamic.Show()
            Else
                Frm_Print_WholeSale_Transaction.WS_ID = WS_ID
                Frm_Print_WholeSale_Transaction.Show()
            End If
            Me.Close()
        End If
    End Sub

    Private Sub Frm_Operation_WholeSale2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first entry in appSettings.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        T_GOLD_OUNCE.Text = Frm_Main.Gold_Ounce

        Save_Flag = 0
        ' Fixes this session's grouping key; see the Entry_Date field.
        Entry_Date = Now()

        ' Fills the product list. Errors are swallowed, and the Do loop reads a row before its
        ' first test, so a failed read ends the fill with what was added so far.
        Try
            CB_Product.Items.Clear()
            sql = " select Product FROM Setup_Products order by product asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            Try
                Dim i As Integer = 0
                Do
                    CB_Product.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                    i = i + 1
                Loop Until i = DG_Temp.Rows.Count
            Catch
            End Try
        Catch
        End Try

        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' The warehouse picker is shown only when the main form's Inventory_Warehouses is "1", and
        ' it is editable unless Gen_Update_Warehouse is "OFF".
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' Binding a DataSource moves the selection to the first item, so the default warehouse
        ' text is set again afterwards.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString


        ' The scale is opened only when the main form's label reports a connection, in either
        ' letter case.
        If Frm_Main.L_Connection.Text = "Balance Connected" Or Frm_Main.L_Connection.Text = "Balance Connected".ToUpper Then
            Check_Scale_Connectivity()
        End If
    End Sub

    Sub Check_Scale_Connectivity()
        Try
            ' OpenSerialPort opens the port first; the line settings below are then applied to the
            ' open port.
            comPort1 = My.Computer.Ports.OpenSerialPort(Frm_Main.Com_Port)
            blOpen_C1 = comPort1.IsOpen
            blRtsEnabled_C1 = comPort1.RtsEnable
            ' Read timeout in milliseconds.
            comPort1.ReadTimeout = 90000
            comPort1.BaudRate = Frm_Main.BaudRate
            comPort1.DataBits = Frm_Main.DataBits
            ' Any parity text not matched falls back to Mark; stop-bit and handshake texts that
            ' match none of the branches leave those settings unchanged.
            If Frm_Main.Parity = "None" Then
                comPort1.Parity = Parity.None
            ElseIf Frm_Main.Parity = "Even" Then
                comPort1.Parity = Parity.Even
            ElseIf Frm_Main.Parity = "Odd" Then
                comPort1.Parity = Parity.Odd
            ElseIf Frm_Main.Parity = "Space" Then
                comPort1.Parity = Parity.Space
            Else
                comPort1.Parity = Parity.Mark
            End If
            If Frm_Main.StopBits = "None" Then
                comPort1.StopBits = StopBits.None
            ElseIf Frm_Main.StopBits = "One" Then
                comPort1.StopBits = StopBits.One
            ElseIf Frm_Main.StopBits = "OnePointFive" Then
                comPort1.StopBits = StopBits.OnePointFive
            ElseIf Frm_Main.StopBits = "Two" Then
                comPort1.StopBits = StopBits.Two
            End If

            If Frm_Main.Handshake = "None" Then
                comPort1.Handshake = Handshake.None
            ElseIf Frm_Main.Handshake = "RequestToSendXOnXOff" Then
                comPort1.Handshake = Handshake.RequestToSendXOnXOff
            ElseIf Frm_Main.Handshake = "RequestToSend" Then
                comPort1.Handshake = Handshake.RequestToSend
            ElseIf Frm_Main.Handshake = "XOnXOff" Then
                comPort1.Handshake = Handshake.XOnXOff

            End If

            ' Reached only if every step above succeeded, so the timer starts only for an opened
            ' port. Any exception instead marks the main label as not connected.
            Frm_Main.L_Connection.Text = "Balance Connected"
            Frm_Main.L_Connection.Visible = True
            Timer_Scale.Start()
        Catch
            Frm_Main.L_Connection.Text = "Balance Not-Connected"
            Frm_Main.L_Connection.Visible = True
        End Try

    End Sub

    ''' <summary>
    ''' Soft-deletes the clicked item after confirmation. Only the delete button column acts.
    ''' </summary>
    Private Sub DG_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Details.CellContentClick
        ' Header clicks have row index -1; only column 0, the delete button, acts.
        If e.RowIndex < 0 OrElse e.ColumnIndex <> 0 Then Exit Sub
        Dim msg, style, title, response
        msg = "Are you sure you want to Delete the Stock Entry ?"
        style = MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical Or MsgBoxStyle.YesNo
        title = "Confirm Delete !"    ' Define title.
        response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)
        If response = vbYes Then    ' User chose Yes.
            ' Soft delete: the row is flagged and stamped with the user and time rather than
            ' removed. The ID comes from grid column 1, which Load_Details hides.
            sql = " update WholeSale_Details set delete_Flag='1',delete_user=@delete_user,delete_date=@delete_date  where id= @id"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@delete_user", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@delete_date", SqlDbType.NVarChar).Value = CStr(Now())
            cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = DG_Details.Item(1, e.RowIndex).Value.ToString
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry Successfully Deleted.", vbInformation, "")

            ' Reloads so the grid and the operation totals drop the deleted row.
            Load_Details()
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order and only the first failure is shown. A valid item is inserted at once
    ''' with WS_ID "0"; the save later sets the real header ID for every row with this Entry_Date.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        If CB_Stock_Type.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Stock Type is mandatory", vbInformation, "")
        ElseIf T_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description is mandatory", vbInformation, "")
        ElseIf T_Weight.Text = "" Or T_Weight_995.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Weight is mandatory", vbInformation, "")
        ElseIf T_Labor.Text = "" Or T_Total_Labor.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Gold Price is mandatory", vbInformation, "")
        ElseIf C_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Client Selection is mandatory", vbInformation, "")
        Else
            Dim Transaction_Type As String
            If RB_Sales.Checked Then
                Transaction_Type = "Sales"
            Else
                Transaction_Type = "Returns"
            End If
            ' Other leaves the factor empty, and an empty loss is allowed; both are stored and
            ' shown as "0".
            If T_Gold_Factor.Text = "" Then T_Gold_Factor.Text = "0"
            If T_Loss.Text = "" Then T_Loss.Text = "0"
            sql = "Insert into WholeSale_Details (Warehouse,Operation_Day,Operation_Day_Order_ID,Shift_ID,Counter,
            WS_ID,Entry_Date,Value_Date,C_ID,Description,Stock_Type,Weight,Weight_995,Labor,Total_Labor,Delete_Flag,Transaction_Type,Gold_Factor,Loss) 
            Values ( @Warehouse,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Counter,
            @WS_ID,@Entry_Date,@Value_Date,@C_ID,@Description,@Stock_Type,@Weight,@Weight_995,@Labor,
                @Total_Labor,@Delete_Flag,@Transaction_Type,@Gold_Factor,@Loss)
            "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
            cmd.Parameters.Add("@Operation_Day_Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
            cmd.Parameters.Add("@Shift_ID", SqlDbType.NVarChar).Value = Frm_Main.Shift_Id
            cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
            cmd.Parameters.Add("@WS_ID", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
            cmd.Parameters.Add("@Value_Date", SqlDbType.NVarChar).Value = DTP_Entry_Date.Text
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text
            cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = CB_Stock_Type.Text
            ' Returns store weight, net weight, labour rate and total negated, for example 10
            ' becomes "-10", so the sums in Load_Details net returns against sales.
            If Transaction_Type = "Returns" Then
                cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = CStr(T_Weight.Text * -1)
                cmd.Parameters.Add("@Weight_995", SqlDbType.NVarChar).Value = CStr(T_Weight_995.Text * -1)
                cmd.Parameters.Add("@Labor", SqlDbType.NVarChar).Value = CStr(T_Labor.Text * -1)
                cmd.Parameters.Add("@Total_Labor", SqlDbType.NVarChar).Value = CStr(T_Total_Labor.Text * -1)
            Else
                cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_Weight.Text
                cmd.Parameters.Add("@Weight_995", SqlDbType.NVarChar).Value = T_Weight_995.Text
                cmd.Parameters.Add("@Labor", SqlDbType.NVarChar).Value = T_Labor.Text
                cmd.Parameters.Add("@Total_Labor", SqlDbType.NVarChar).Value = T_Total_Labor.Text
            End If
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Transaction_Type", SqlDbType.NVarChar).Value = Transaction_Type

            cmd.Parameters.Add("@Gold_Factor", SqlDbType.NVarChar).Value = T_Gold_Factor.Text
            cmd.Parameters.Add("@Loss", SqlDbType.NVarChar).Value = T_Loss.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Reloads first, then clears the item inputs. The factor, loss and deal type stay for
            ' the next item, and clearing the weight fires Check_Weight.
            Load_Details()
            CB_Stock_Type.Text = ""
            T_Description.Clear()
            T_Labor.Clear()
            T_Total_Labor.Clear()
            T_Weight.Clear()
            T_Weight_995.Clear()
            CB_Stock_Type.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Shows this session's live rows newest first. Column 1 holds ID and is hidden; the delete
    ''' handlers read the ID from it.
    ''' </summary>
    Sub Load_Details()
        sql = " Select ID, Transaction_Type,Description,Stock_Type,Gold_Factor,Weight,Loss,Weight_995,
            Labor,Total_Labor From WholeSale_Details  where delete_Flag='0' and entry_Date=@Entry_Date order by id desc "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = If(Entry_Date, "")
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Details.DataSource = dt
        DG_Details.Columns(1).Visible = False

        ' With no rows at all, the if-guard skips the update. Any error is swallowed and leaves
        ' the totals as they were.
        Try
            sql = "Select Sum(Weight_995), Sum(Total_Labor) From WholeSale_Details 
            where delete_Flag='0' and entry_Date=@Entry_Date "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = If(Entry_Date, "")
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            ' With no live items the sums are NULL, and the total boxes are emptied.
            If dt1.Rows.Count > 0 Then
                T_Total_Operation_Gold.Text = If(IsDBNull(dt1.Rows(0).ItemArray(0)), "", dt1.Rows(0).ItemArray(0))
                T_Total_Operation_Labor.Text = If(IsDBNull(dt1.Rows(0).ItemArray(1)), "", dt1.Rows(0).ItemArray(1))
            End If
        Catch
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BP_utton2.Click
        ' The receiver string tells the lookup form which caller opened it.
        Frm_LookUp.Receiver = "Client Buy Gold WholeSale2"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' Runs only for an unsaved form. Answering No cancels the close; Yes soft-deletes each listed
    ''' row by its column-1 ID. The loop stops before the grid's last row and is skipped when the
    ''' grid has exactly one row, so it treats that last row as holding no item.
    ''' </summary>
    Private Sub Frm_Operations_Gold_WholeSale_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Save_Flag <> 1 Then
            If MessageBox.Show("Are you Sure you want to Close?", "Close Confirmaiton", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                If Save_Flag = 0 And DG_Details.RowCount <> 1 Then
                    Dim i As Integer = 0
                    Do
                        sql = " update WholeSale_Details set delete_Flag='1',delete_user=@delete_user,delete_date=@delete_date  where id= @id"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@delete_user", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                        cmd.Parameters.Add("@delete_date", SqlDbType.NVarChar).Value = CStr(Now())
                        cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = DG_Details.Item(1, i).Value.ToString
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                        i = i + 1

                    Loop Until i = DG_Details.RowCount - 1
                End If
            Else
                e.Cancel = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Stops polling before closing the port, and closes the port only if it was ever opened.
    ''' </summary>
    Private Sub Frm_Operations_WholeSale2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Timer_Scale.Stop()
        If comPort1 IsNot Nothing Then comPort1.Close()
    End Sub

End Class
