' Records a wholesale payment received from a client. Each line the user adds is written at once
' to WholeSale_Details with its weight and labor negated. It is tied to this form session only by
' the Entry_Date text captured on load, and the grid and running totals are then reloaded from the
' database. Weight can be typed or read from a serial scale, which a timer polls, and Check_Weight
' recomputes the converted weight whenever weight, stock type, factor, rate or loss changes.
' Saving runs one transaction that locks the client row, writes a WholeSale_Main header, links the
' session's lines to its new ID, posts a Client_Statement row and updates the client's money and
' gold balances. Closing without saving soft-deletes the lines already added, and the serial port
' is released when the form closes.
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.ComponentModel

Public Class Frm_Operations_Whole_Sales_RV

    ''' <summary>
    ''' Shared command state: every database method overwrites sql, cmd and adp before use, so
    ''' nothing carries over from one call to the next.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created in the Load handler from the first app setting; each database method opens and
    ''' closes it around its own work, so no method may run before Load or while another holds it
    ''' open.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Mobile, Address As String

    ''' <summary>
    ''' Entry_Date is set to the current time as text on load and is the only link between added
    ''' lines and this session until save writes WS_ID, so it must not change during the form's
    ''' life; C_ID must be non-empty before lines are added or saved.
    ''' </summary>
    Public C_ID, C_ID_BC, GP_ID_BC, GPD_ID, Receiver, Balance_Before, Entry_Date As String
    Dim Balance_Before_Gold As String
    Dim Balance_after_Gold As String
    ''' <summary>
    ''' Holds the identity returned by the WholeSale_Main insert; it is handed to the print form
    ''' after commit.
    ''' </summary>
    Dim WS_ID As String
    Dim blOpen_C As Boolean
    Dim blOpen_C1 As Boolean
    Dim blRtsEnabled_C As Boolean
    Dim blRtsEnabled_C1 As Boolean


    ''' <summary>
    ''' Opened by Check_Scale_Connectivity and closed when the form closes or when configuring it
    ''' fails.
    ''' </summary>
    Public comPort1 As SerialPort
    ''' <summary>
    ''' Scratch text for one scale read; cleared before and after each read so old readings are
    ''' never reused.
    ''' </summary>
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
    ''' Sets the factor for the new type, then recomputes; writing T_Gold_Factor.Text fires its own
    ''' TextChanged too, so Check_Weight can run more than once per change.
    ''' </summary>
    Private Sub CB_Stock_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type.SelectedIndexChanged
        Check_Gold_Factor()
        Check_Weight()
    End Sub
    ''' <summary>
    ''' Maps the stock type text to a factor string; only "995" also sets the conversion rate, and
    ''' "Other" clears the factor and forces the weight to 0, while any other text leaves both boxes
    ''' as they were.
    ''' </summary>
    Sub Check_Gold_Factor()
        If CB_Stock_Type.Text = "995" Then
            T_Gold_Factor.Text = "995"
            T_Conversion_Rate.Text = "995"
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
            T_Weight.Text = "0"
        End If
    End Sub
    Private Sub T_Weight_TextChanged(sender As Object, e As EventArgs) Handles T_Weight.TextChanged
        Check_Weight()
    End Sub
    ''' <summary>
    ''' Converts T_Weight into T_Weight_995 as weight × factor ÷ rate, rounded to two places.
    ''' Example for 18K with weight 10 and rate 995: 10 × 750 ÷ 995 = 7.537…, shown as 7.54. For
    ''' type 995 with rate 995 the weight passes through unchanged.
    ''' </summary>
    Sub Check_Weight()

        Try
            If T_Weight.Text <> "" Then
                ' An empty factor is refilled from the stock type before it is parsed.
                If T_Gold_Factor.Text = "" Then
                    Check_Gold_Factor()
                End If
                ' Rate defaults to 995 whenever T_Conversion_Rate is empty; the number is held as
                ' text and parsed back by CDbl.
                Dim Conversion_Rate As String = 995
                If T_Conversion_Rate.Text <> "" Then
                    Conversion_Rate = T_Conversion_Rate.Text
                End If
                If CB_Stock_Type.Text = "995" Then
                    T_Weight_995.Text = Math.Round(CDbl(T_Weight.Text) * (CDbl(T_Gold_Factor.Text) / CDbl(Conversion_Rate)), 2)
                ElseIf CB_Stock_Type.Text = "18K" Then
                    T_Weight_995.Text = Math.Round(CDbl(T_Weight.Text) * (CDbl(T_Gold_Factor.Text) / CDbl(Conversion_Rate)), 2)
                ElseIf CB_Stock_Type.Text = "14K" Then
                    T_Weight_995.Text = Math.Round(CDbl(T_Weight.Text) * (CDbl(T_Gold_Factor.Text) / CDbl(Conversion_Rate)), 2)
                ElseIf CB_Stock_Type.Text = "21K" Then
                    T_Weight_995.Text = Math.Round(CDbl(T_Weight.Text) * (CDbl(T_Gold_Factor.Text) / CDbl(Conversion_Rate)), 2)
                ElseIf CB_Stock_Type.Text = "22K" Then
                    T_Weight_995.Text = Math.Round(CDbl(T_Weight.Text) * (CDbl(T_Gold_Factor.Text) / CDbl(Conversion_Rate)), 2)
                ElseIf CB_Stock_Type.Text = "24K" Then
                    T_Weight_995.Text = Math.Round(CDbl(T_Weight.Text) * (CDbl(T_Gold_Factor.Text) / CDbl(Conversion_Rate)), 2)
                ElseIf CB_Stock_Type.Text = "Silver" Or CB_Stock_Type.Text = "Other" Then
                    T_Weight_995.Text = "0"
                End If
            End If
            ' Loss is a percentage added on top of the converted weight. Continuing the 18K
            ' example with loss 2: 7.54 + 7.54 × 0.01 × 2 = 7.6908, shown as 7.69.
            If T_Loss.Text <> "" Then
                T_Weight_995.Text = Math.Round(CDbl(T_Weight_995.Text) + (CDbl(T_Weight_995.Text) * 0.01 * CDbl(T_Loss.Text)), 2)
            End If
        Catch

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
    ''' Takes whatever text the port has buffered, passes it to
    ''' Cls_Filter_Balance_String.Filter_Balance and writes the result to T_Weight, whose
    ''' TextChanged then runs Check_Weight. Read or filter failures are swallowed and leave the
    ''' weight unchanged, and the timer is re-enabled either way.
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
    ''' Fixes the rate at 1000; for the 18K example this gives 10 × 750 ÷ 1000 = 7.5 instead of
    ''' 7.54.
    ''' </summary>
    Sub Check_Conversion_Rate()
        T_Conversion_Rate.Text = "1000"
    End Sub
    Private Sub RB_Sales_CheckedChanged(sender As Object, e As EventArgs)
        Check_Conversion_Rate()
        Check_Weight()
    End Sub
    Private Sub RB_Return_CheckedChanged(sender As Object, e As EventArgs)
        Check_Conversion_Rate()
        Check_Weight()
    End Sub
    Private Sub CB_Money_Only_CheckedChanged(sender As Object, e As EventArgs)
        Check_Weight()
    End Sub
    Private Sub T_GOLD_OUNCE_TextChanged(sender As Object, e As EventArgs)
        Check_Weight()
    End Sub
    ''' <summary>
    ''' Requires a client ID. It reads the client's money and gold balances and passes them to one
    ''' of two statement forms chosen by Frm_Main.Client995; only the 995 variant receives the gold
    ''' balance. Rows(0) requires that the client row exists.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs)
        If C_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("You need to save your client first")
            Exit Sub
        End If
        sql = "Select Account_Balance, Account_balance_Gold From Clients where id=@C_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
        adp = New SqlDataAdapter(cmd)
        Dim Dt_Statement As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_Statement)
        con.Close()
        Dim Bal_A As String = Dt_Statement.Rows(0).ItemArray(0)
        Dim Bal_A_Gold As String = Dt_Statement.Rows(0).ItemArray(1)
        If Frm_Main.Client995 = "True" Then
            Frm_Accounts_Client_Statement_995.T_Client_ID.Text = C_ID
            Frm_Accounts_Client_Statement_995.T_NAME.Text = T_Name.Text
            Frm_Accounts_Client_Statement_995.T_Account.Text = Bal_A
            Frm_Accounts_Client_Statement_995.T_Account_995.Text = Bal_A_Gold
            Frm_Accounts_Client_Statement_995.Show()
        Else
            Frm_Accounts_Client_Statement.T_Client_ID.Text = C_ID
            Frm_Accounts_Client_Statement.T_NAME.Text = T_Name.Text
            Frm_Accounts_Client_Statement.T_Account.Text = Bal_A
            Frm_Accounts_Client_Statement.Show()
        End If
    End Sub
    ''' <summary>
    ''' Opens the wholesale detail report filtered by client name and calls its load handler
    ''' directly so the report is filled at once.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs)
        Frm_Reports_Wholesale_Transcations_Details.T_Client.Text = T_Name.Text
        Frm_Reports_Wholesale_Transcations_Details.Show()
        Frm_Reports_Wholesale_Transcations_Details.B_Load_Report_Click(Nothing, Nothing)
    End Sub
    Private Sub T_Conversion_Rate_TextChanged(sender As Object, e As EventArgs) Handles T_Conversion_Rate.TextChanged
        Check_Weight()
    End Sub
    ''' <summary>
    ''' Each tick performs one scale read; exceptions are swallowed so a failed read never stops the
    ''' form.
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
    ''' Saves the session as one posting; the confirmation defaults to No.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim mes, tit As Object
        Dim Style As Object
        ' The totals are filled only by Load_Details, so they stay empty until at least one line
        ' has been added.
        If C_ID = "" Or T_Total_Operation_Labor.Text = "" Or T_Total_Operation_Gold.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Client Selection and at least one entry are mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        mes = "Are you sure you want to save ?"
        Style = vbYesNo + vbCritical + vbDefaultButton2
        tit = "Confirm !"
        Dim response
        response = Cls_Other_Functions.LocalizedMsgBox(mes, Style, tit)
        If response = vbYes Then    ' User chose Yes.
            con.Open()
            ' Every statement below runs in tr; any failure rolls back all writes, closes the
            ' connection and rethrows, so no partial posting remains.
            Dim tr As SqlTransaction = con.BeginTransaction()
            Try
            ' UPDLOCK keeps other transactions from changing this client's balances between this
            ' read and the update at the end.
            sql = "Select Account_balance,Account_balance_Gold from clients with (updlock) where id=@C_ID"
            cmd = New SqlCommand(sql, con, tr)
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
            adp = New SqlDataAdapter(cmd)
            Dim DT_Client_Balance As New DataTable
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT_Client_Balance)
            ' The balances are read back through the DG_Temp grid: column 0 is money and column 1
            ' is gold.
            DG_Temp.DataSource = DT_Client_Balance
            Balance_Before = DG_Temp(0, 0).Value.ToString
            Balance_Before_Gold = DG_Temp(1, 0).Value.ToString
            ' Lines are stored negated, so the totals are negative and adding them lowers the
            ' balance. Example: a balance of 500 with lines of labor 100 and 50, stored as -100
            ' and -50, gives a total of -150 and an after balance of 350.
            Balance_After = CDbl(Balance_Before) + CDbl(T_Total_Operation_Labor.Text)
            Balance_after_Gold = CDbl(Balance_Before_Gold) + CDbl(T_Total_Operation_Gold.Text)
            ' The header copies the before and after balances, and SCOPE_IDENTITY makes
            ' ExecuteScalar return the new header's ID.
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
            ' Links every detail row of this session, soft-deleted ones included, to the new
            ' header by the shared Entry_Date text.
            sql = "Update WholeSale_Details set WS_ID=@WS_ID where entry_date =@Entry_Date "
            cmd = New SqlCommand(sql, con, tr)
            cmd.Parameters.Add("@WS_ID", SqlDbType.NVarChar).Value = WS_ID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
            cmd.ExecuteNonQuery()

            ' The statement row carries the negative labor total as Credit and the gold total as
            ' Credit_Grams, with priority 3 and the header ID as R_ID.
            sql = " Insert Into Client_Statement ( Warehouse,Entry_date,Debit,Credit,balance_before,balance_after,Reference,
            C_ID,R_ID,Priority,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams) values (@Warehouse,@Entry_Date,'0',@Credit,@Balance_Before,
         @Balance_After,'Whole Sale Payment',
         @C_ID,@R_ID,'3','0',@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams)"
            cmd = New SqlCommand(sql, con, tr)
            cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = DTP_Entry_Date.Text
            cmd.Parameters.Add("@Credit", SqlDbType.NVarChar).Value = T_Total_Operation_Labor.Text
            cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Balance_Before
            cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = Balance_After
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
            cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = WS_ID
            cmd.Parameters.Add("@Credit_Grams", SqlDbType.NVarChar).Value = T_Total_Operation_Gold.Text
            cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Balance_Before_Gold
            cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Balance_after_Gold
            cmd.ExecuteNonQuery()
            ' Writes the computed balances back to the client row locked at the start, inside the
            ' same transaction.
            sql = "Update Clients set Last_Transaction_Date=@Last_Transaction_Date,account_balance =@Balance_After,account_balance_Gold =@Balance_After_Gold  where id= @C_ID"
            cmd = New SqlCommand(sql, con, tr)
            cmd.Parameters.Add("@Last_Transaction_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = Balance_After
            cmd.Parameters.Add("@Balance_After_Gold", SqlDbType.NVarChar).Value = Balance_after_Gold
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
            cmd.ExecuteNonQuery()
            tr.Commit()
            con.Close()
            Catch
                tr.Rollback()
                con.Close()
                Throw
            End Try

            ' Marks the form as saved, so FormClosing neither asks nor soft-deletes the now-linked
            ' lines when Me.Close runs below.
            Save_Flag = 1
            Frm_Print_WholeSale_Transaction_Dynamic.receiver = "RV"
            Frm_Print_WholeSale_Transaction_Dynamic.WS_ID = WS_ID
            Frm_Print_WholeSale_Transaction_Dynamic.Show()
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' 0 from Load until a commit succeeds, then 1; FormClosing uses it to decide whether unsaved
    ''' lines are discarded.
    ''' </summary>
    Dim Save_Flag As Integer

    ''' <summary>
    ''' Must run before any database method because it creates con; it also fixes Entry_Date for the
    ''' whole session.
    ''' </summary>
    Private Sub Frm_Operations_Whole_Sales_RV_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Save_Flag = 0

        ' Now is stored as text in the current culture's format; the same text is written to and
        ' matched against WholeSale_Details.
        Entry_Date = Now
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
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
        ':::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
        CB_Warehouse.Items.Clear()
        ' Binding the user's warehouse table replaces the items, so the default warehouse text is
        ' applied again afterwards.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' The scale is opened only when the main form already shows a connected balance, in either
        ' letter case.
        If Frm_Main.L_Connection.Text = "Balance Connected" Or Frm_Main.L_Connection.Text = "Balance Connected".ToUpper Then
            Check_Scale_Connectivity()
        End If
    End Sub
    ''' <summary>
    ''' Opens the configured port and applies the main form's settings. A parity string that is not
    ''' one of the four names falls to Mark, while unknown stop-bit or handshake strings keep the
    ''' port's current value. Success starts the scale timer; any exception closes a port that
    ''' opened and shows Not-Connected without starting the timer.
    ''' </summary>
    Sub Check_Scale_Connectivity()
        Try
            comPort1 = My.Computer.Ports.OpenSerialPort(Frm_Main.Com_Port)
            blOpen_C1 = comPort1.IsOpen
            blRtsEnabled_C1 = comPort1.RtsEnable
            ' 90000 milliseconds is 90 seconds.
            comPort1.ReadTimeout = 90000
            comPort1.BaudRate = Frm_Main.BaudRate
            comPort1.DataBits = Frm_Main.DataBits
            If Frm_Main.Parity = "None" Then
                comPort1.Parity = System.IO.Ports.Parity.None
            ElseIf Frm_Main.Parity = "Even" Then
                comPort1.Parity = System.IO.Ports.Parity.Even
            ElseIf Frm_Main.Parity = "Odd" Then
                comPort1.Parity = System.IO.Ports.Parity.Odd
            ElseIf Frm_Main.Parity = "Space" Then
                comPort1.Parity = System.IO.Ports.Parity.Space
            Else
                comPort1.Parity = System.IO.Ports.Parity.Mark
            End If
            If Frm_Main.StopBits = "None" Then
                comPort1.StopBits = System.IO.Ports.StopBits.None
            ElseIf Frm_Main.StopBits = "One" Then
                comPort1.StopBits = System.IO.Ports.StopBits.One
            ElseIf Frm_Main.StopBits = "OnePointFive" Then
                comPort1.StopBits = System.IO.Ports.StopBits.OnePointFive
            ElseIf Frm_Main.StopBits = "Two" Then
                comPort1.StopBits = System.IO.Ports.StopBits.Two
            End If
            If Frm_Main.Handshake = "None" Then
                comPort1.Handshake = System.IO.Ports.Handshake.None
            ElseIf Frm_Main.Handshake = "RequestToSendXOnXOff" Then
                comPort1.Handshake = System.IO.Ports.Handshake.RequestToSendXOnXOff
            ElseIf Frm_Main.Handshake = "RequestToSend" Then
                comPort1.Handshake = System.IO.Ports.Handshake.RequestToSend
            ElseIf Frm_Main.Handshake = "XOnXOff" Then
                comPort1.Handshake = System.IO.Ports.Handshake.XOnXOff
            End If
            Frm_Main.L_Connection.Text = "Balance Connected"
            Frm_Main.L_Connection.Visible = True
            Timer_Scale.Start()
        Catch
            If comPort1 IsNot Nothing AndAlso comPort1.IsOpen Then
                comPort1.Close()
            End If
            Frm_Main.L_Connection.Text = "Balance Not-Connected"
            Frm_Main.L_Connection.Visible = True
        End Try
    End Sub
    ''' <summary>
    ''' Only clicks in column 0 of a real row act. The line is soft-deleted by the ID in column 1,
    ''' then the grid and totals reload, so the save totals exclude it.
    ''' </summary>
    Private Sub DG_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Details.CellContentClick
        If e.RowIndex < 0 OrElse e.ColumnIndex <> 0 Then Exit Sub
        Dim mes, tit As Object
        Dim Style As Object
        mes = "Are you sure you want to Delete the Stock Entry ?"
        Style = vbYesNo + vbCritical + vbDefaultButton2
        tit = "Confirm Delete !"
        Dim response
        response = Cls_Other_Functions.LocalizedMsgBox(mes, Style, tit)
        If response = vbYes Then    ' User chose Yes.
            sql = " update WholeSale_Details set delete_Flag='1',delete_user=@Delete_User,delete_date=@Delete_Date  where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Delete_User", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Details.Item(1, e.RowIndex).Value.ToString
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry Successfully Deleted.", vbInformation, "")
            Load_Details()
        End If
    End Sub
    ''' <summary>
    ''' Blanks are filled with 0 so the CDbl conversions below succeed, and an entry with neither
    ''' weight nor type becomes Other.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        If C_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Client Selection is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If CB_Stock_Type.Text = "" And T_Weight.Text <> "" Then
            Cls_Other_Functions.LocalizedMsgBox("Stock Type is mandatory!")
            Exit Sub
        End If
        Dim Transaction_Type = "Payment"
        If T_Labor.Text = "" Then
            T_Labor.Text = "0"
        End If
        If T_Weight.Text = "" Then
            T_Weight.Text = "0"
            T_Weight_995.Text = "0"

        End If
        If T_Weight.Text = "0" And CB_Stock_Type.Text = "" Then
            CB_Stock_Type.Text = "Other"
        End If

        If T_Gold_Factor.Text = "" Then
            T_Gold_Factor.Text = "0"
        End If
        If T_Loss.Text = "" Then
            T_Loss.Text = "0"
        End If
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

        ' WS_ID stays 0 until save links the line to its header.
        cmd.Parameters.Add("@WS_ID", SqlDbType.NVarChar).Value = "0"
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
        cmd.Parameters.Add("@Value_Date", SqlDbType.NVarChar).Value = DTP_Entry_Date.Text
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = "Payment"
        cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = CB_Stock_Type.Text
        ' Every amount is stored negated as a payment; a weight of 10 is written as -10, and
        ' Total_Labor equals Labor.
        cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = CStr(CDbl(T_Weight.Text) * -1)
        cmd.Parameters.Add("@Weight_995", SqlDbType.NVarChar).Value = CStr(CDbl(T_Weight_995.Text) * -1)
        cmd.Parameters.Add("@Labor", SqlDbType.NVarChar).Value = CStr(CDbl(T_Labor.Text) * -1)
        cmd.Parameters.Add("@Total_Labor", SqlDbType.NVarChar).Value = CStr(CDbl(T_Labor.Text) * -1)
        cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
        cmd.Parameters.Add("@Transaction_Type", SqlDbType.NVarChar).Value = Transaction_Type
        cmd.Parameters.Add("@Gold_Factor", SqlDbType.NVarChar).Value = T_Gold_Factor.Text
        cmd.Parameters.Add("@Loss", SqlDbType.NVarChar).Value = T_Loss.Text
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Load_Details()
        ' Clearing these boxes fires their TextChanged handlers and recomputes; the factor and
        ' loss are kept for the next line.
        CB_Stock_Type.Text = ""
        T_Labor.Clear()
        T_Weight.Clear()
        T_Weight_995.Clear()
        CB_Stock_Type.Focus()
    End Sub
    ''' <summary>
    ''' Reloads this session's active lines, newest first, and the two totals that save depends on.
    ''' </summary>
    Sub Load_Details()
        sql = " Select ID, Transaction_Type,Description,Stock_Type,Gold_Factor,Weight,Loss,Weight_995,
            Labor,Total_Labor From WholeSale_Details  where delete_Flag='0' and entry_Date=@Entry_Date order by id desc "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
        adp = New SqlDataAdapter(cmd)
        Dim Dt_Statement As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_Statement)
        con.Close()
        DG_Details.DataSource = Dt_Statement
        ' Column 1 here is the ID; the delete handlers read IDs from that same index.
        DG_Details.Columns.Item(1).Visible = False

        Try
            ' Sums the converted weight and total labor of active lines, so soft-deleted lines
            ' never reach the totals.
            sql = "Select Sum(Weight_995), Sum(Total_Labor) From WholeSale_Details 
            where delete_Flag='0' and entry_Date=@Entry_Date "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
            adp = New SqlDataAdapter(cmd)
            Dim Dt_Statement_Sum As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt_Statement_Sum)
            con.Close()

            ' SUM returns NULL when no lines match, and the totals are then left empty.
            If Dt_Statement_Sum.Rows.Count > 0 Then
                T_Total_Operation_Gold.Text = Dt_Statement_Sum.Rows(0).ItemArray(0).ToString
                T_Total_Operation_Labor.Text = Dt_Statement_Sum.Rows(0).ItemArray(1).ToString
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens the lookup form tagged "Wholesales RV"; the client is chosen there.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BP_utton2.Click
        Frm_LookUp.Receiver = "Wholesales RV"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' Unless the form was saved, the user is asked to confirm, and No cancels the close. On Yes,
    ''' each listed line is soft-deleted one by one, so an unsaved session leaves no active lines.
    ''' </summary>
    Private Sub Frm_Operations_Gold_WholeSale_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Save_Flag <> 1 Then
            Dim sMsg As String = "Are you Sure you want to Close?"
            If MessageBox.Show(sMsg, "Close Confirmaiton", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                'Code for closing the application
                If Save_Flag = 0 And DG_Details.RowCount <> 1 Then
                    Dim i As Integer = 0
                    Do
                        sql = " update WholeSale_Details set delete_Flag='1',delete_user=@Delete_User,delete_date=@Delete_Date  where id= @ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Delete_User", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                        cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Now)
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Details.Item(1, i).Value.ToString
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                        i += 1
                    Loop Until i = DG_Details.RowCount - 1
                End If
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stops polling before releasing the port, so no tick reads a closed port.
    ''' </summary>
    Private Sub Frm_Operations_Whole_Sales_RV_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Timer_Scale.Stop()
        If comPort1 IsNot Nothing AndAlso comPort1.IsOpen Then
            comPort1.Close()
        End If
    End Sub

End Class
