' Runs a wholesale gold operation for one client: each item's stock type, weight and labour are
' entered, converted to a 995-equivalent weight, and inserted at once into WholeSale_Details with
' WS_ID "0", grouped by the form's Entry_Date timestamp. Load_Details reloads the grid and the
' operation totals by that timestamp after every add or delete. Saving opens one transaction that
' inserts a WholeSale_Main header, points the pending detail rows at its new ID, reads the
' client's balances under an update lock, writes a Client_Statement row and updates the client,
' then opens a print form. Closing without saving soft-deletes the pending rows. A serial scale
' opened by Check_Scale_Connectivity is polled by Timer_Scale to fill the weight box.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Operations_WholeSale1
    ''' <summary>
    ''' sql, cmd and adp are shared scratch fields that every database method overwrites. con is the
    ''' single connection created in Load, and each method opens and closes it around its own
    ''' commands.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Public Mobile As String
    Public Address As String
    ''' <summary>
    ''' Client id used by every insert. Button1 and B_Add refuse to run while it is "". In VB,
    ''' Nothing also compares equal to "", so a client that was never set is caught too.
    ''' </summary>
    Public C_ID As String
    Public C_ID_BC As String
    Public GP_ID_BC As String
    Public GPD_ID As String
    Public Receiver As String
    Public Balance_Before As String
    ''' <summary>
    ''' Set to Now as text when the form loads. Until save, it is the only link between this
    ''' session's detail rows, so Load_Details, the WS_ID update and the deletes all filter on it.
    ''' </summary>
    Public Entry_Date As String
    Dim Balance_Before_Gold As String
    Dim Balance_after_Gold As String
    ''' <summary>
    ''' Identity of the WholeSale_Main row, returned by SCOPE_IDENTITY during save and handed to the
    ''' print form.
    ''' </summary>
    Dim WS_ID As String
    Dim blOpen_C As Boolean
    Dim blOpen_C1 As Boolean
    Dim blRtsEnabled_C As Boolean
    Dim blRtsEnabled_C1 As Boolean
    ''' <summary>
    ''' Opened in Check_Scale_Connectivity and closed in FormClosed if it was ever assigned.
    ''' </summary>
    Public comPort1 As System.IO.Ports.SerialPort
    ''' <summary>
    ''' Holds the raw scale text for one timer pass only, and is reset at the start and end of each
    ''' pass.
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
    ''' 0 from Load, set to 1 only after a committed save. FormClosing skips the prompt and the
    ''' cleanup when it is 1.
    ''' </summary>
    Dim Save_Flag As Integer

    ''' <summary>
    ''' Sets the factor for the new karat and then recomputes. Setting the factor also fires
    ''' T_Gold_Factor_TextChanged, so Check_Weight can run twice here.
    ''' </summary>
    Private Sub CB_Stock_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type.SelectedIndexChanged
        Check_Gold_Factor()
        Check_Weight()
    End Sub

    ''' <summary>
    ''' Maps karat text to fineness per thousand, for example 18K to 750 and 22K to 916. Any other
    ''' text leaves T_Gold_Factor as it was.
    ''' </summary>
    Sub Check_Gold_Factor()
        If CB_Stock_Type.Text = "18K" Then
            T_Gold_Factor.Text = "750"

        ElseIf CB_Stock_Type.Text = "14K" Then
            T_Gold_Factor.Text = "585"

        ElseIf CB_Stock_Type.Text = "21K" Then
            T_Gold_Factor.Text = "875"

        ElseIf CB_Stock_Type.Text = "22K" Then
            T_Gold_Factor.Text = "916"

        ElseIf CB_Stock_Type.Text = "24K" Then
            T_Gold_Factor.Text = "1000"

        End If
    End Sub

    Private Sub T_Weight_TextChanged(sender As Object, e As EventArgs) Handles T_Weight.TextChanged
        Check_Weight()
    End Sub
    ''' <summary>
    ''' Recomputes the 995 weight and the line labour from the current inputs. Non-numeric text
    ''' makes CDbl throw; the Catch then clears the 995 weight and the line labour.
    ''' </summary>
    Sub Check_Weight()
        Try
            If T_Weight.Text <> "" Then
                ' An empty factor is filled from the stock type before use. That assignment fires
                ' T_Gold_Factor_TextChanged, which runs Check_Weight again, re-entering this
                ' method once.
                If T_Gold_Factor.Text = "" Then
                    Check_Gold_Factor()
                End If
                ' Example for 10 g of 18K: 10 × 750 / 995 = 7.537…, rounded to 7.54. An
                ' unrecognised stock type leaves T_Weight_995 unchanged.
                If CB_Stock_Type.Text = "18K" Then
                    T_Weight_995.Text = Math.Round(CDbl(T_Weight.Text) * (CDbl(T_Gold_Factor.Text) / 995), 2)
                ElseIf CB_Stock_Type.Text = "14K" Then
                    T_Weight_995.Text = Math.Round(CDbl(T_Weight.Text) * (CDbl(T_Gold_Factor.Text) / 995), 2)
                ElseIf CB_Stock_Type.Text = "21K" Then
                    T_Weight_995.Text = Math.Round(CDbl(T_Weight.Text) * (CDbl(T_Gold_Factor.Text) / 995), 2)
                ElseIf CB_Stock_Type.Text = "22K" Then
                    T_Weight_995.Text = Math.Round(CDbl(T_Weight.Text) * (CDbl(T_Gold_Factor.Text) / 995), 2)
                ElseIf CB_Stock_Type.Text = "24K" Then
                    ' 24K takes the raw weight rounded to 2 places, not 1000/995 of it, so 10 g
                    ' stays 10.
                    T_Weight_995.Text = Math.Round(CDbl(T_Weight.Text), 2)
                End If
            End If
            ' Labour is charged on the actual weight, not the 995 weight. For example, 10 g × 3.5
            ' = 35. VB's And evaluates both tests.
            If T_Weight.Text <> "" And T_Labor.Text <> "" Then
                T_Total_Labor.Text = Math.Round(CDbl(T_Weight.Text) * CDbl(T_Labor.Text), 2)

            End If
        Catch
            T_Weight_995.Clear()
            T_Total_Labor.Clear()
        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Closing goes through FormClosing, which asks for confirmation and cleans up unsaved
        ' items.
        Me.Close()
    End Sub

    Private Sub T_Gold_Factor_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_Factor.TextChanged
        Check_Weight()
    End Sub

    ''' <summary>
    ''' OpenSerialPort opens the port named by Frm_Main.Com_Port before the settings below are
    ''' applied. Any exception, including a failure to open, lands in the Catch, which shows
    ''' "Not-Connected" and leaves Timer_Scale stopped.
    ''' </summary>
    Sub Check_Scale_Connectivity()
        Try
            comPort1 = My.Computer.Ports.OpenSerialPort(Frm_Main.Com_Port)
            blOpen_C1 = comPort1.IsOpen
            blRtsEnabled_C1 = comPort1.RtsEnable
            comPort1.ReadTimeout = 90000
            comPort1.BaudRate = Frm_Main.BaudRate
            comPort1.DataBits = Frm_Main.DataBits

            ' Settings arrive as text from Frm_Main. Parity falls back to Mark for any
            ' unrecognised text, while unmatched StopBits or Handshake text leaves the port's
            ' current value.
            If Frm_Main.Parity = "None" Then
                comPort1.Parity = IO.Ports.Parity.None
            ElseIf Frm_Main.Parity = "Even" Then
                comPort1.Parity = IO.Ports.Parity.Even
            ElseIf Frm_Main.Parity = "Odd" Then
                comPort1.Parity = IO.Ports.Parity.Odd
            ElseIf Frm_Main.Parity = "Space" Then
                comPort1.Parity = IO.Ports.Parity.Space
            Else
                comPort1.Parity = IO.Ports.Parity.Mark
            End If

            If Frm_Main.StopBits = "None" Then
                comPort1.StopBits = IO.Ports.StopBits.None
            ElseIf Frm_Main.StopBits = "One" Then
                comPort1.StopBits = IO.Ports.StopBits.One
            ElseIf Frm_Main.StopBits = "OnePointFive" Then
                comPort1.StopBits = IO.Ports.StopBits.OnePointFive
            ElseIf Frm_Main.StopBits = "Two" Then
                comPort1.StopBits = IO.Ports.StopBits.Two
            End If

            If Frm_Main.Handshake = "None" Then
                comPort1.Handshake = IO.Ports.Handshake.None
            ElseIf Frm_Main.Handshake = "RequestToSendXOnXOff" Then
                comPort1.Handshake = IO.Ports.Handshake.RequestToSendXOnXOff
            ElseIf Frm_Main.Handshake = "RequestToSend" Then
                comPort1.Handshake = IO.Ports.Handshake.RequestToSend
            ElseIf Frm_Main.Handshake = "XOnXOff" Then
                comPort1.Handshake = IO.Ports.Handshake.XOnXOff
            End If

            Frm_Main.L_Connection.Text = "Balance Connected"
            Frm_Main.L_Connection.Visible = True
            ' The timer starts only when every step above succeeded.
            Timer_Scale.Start()
        Catch
            Frm_Main.L_Connection.Text = "Balance Not-Connected"
            Frm_Main.L_Connection.Visible = True
        End Try
    End Sub
    ''' <summary>
    ''' Reads whatever has arrived since the last tick and passes it to
    ''' Cls_Filter_Balance_String.Filter_Balance. Writing T_Weight fires its TextChanged, so the 995
    ''' weight and total labour follow the scale. Read or filter errors are swallowed, and an empty
    ''' read leaves the weight untouched.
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
        ' Re-enables the timer on every pass, even after swallowed errors, so polling continues.
        Timer_Scale.Enabled = True
        Buffer = ""
    End Sub
    Private Sub Timer_Scale_Tick(sender As Object, e As EventArgs) Handles Timer_Scale.Tick
        Try
            ' Exceptions are swallowed so a bad reading never interrupts the timer.
            Load_Balance_Connection_NEW()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A labour change recomputes total labour through Check_Weight.
    ''' </summary>
    Private Sub T_Labor_TextChanged(sender As Object, e As EventArgs) Handles T_Labor.TextChanged
        Check_Weight()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Both totals are filled only by Load_Details, so they are empty until at least one item
        ' with sums has been stored.
        If C_ID = "" Or T_Total_Operation_Labor.Text = "" Or T_Total_Operation_Gold.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Client Selection and at least one entry are mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        Select Case Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to save ?" _
                                                    , MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm !")
            Case MsgBoxResult.Yes
                ' All five statements share transaction tr, so they commit or roll back together.
                ' On any failure the Catch rolls back, closes the connection and rethrows, so
                ' Save_Flag, printing and Close are never reached.
                con.Open()
                Dim tr As SqlTransaction = con.BeginTransaction()
                Try
                sql = "Insert into WholeSale_Main (Warehouse,Operation_Day,Operation_Day_Order_ID,Shift_ID,Counter,Entry_Date,Value_Date,C_ID,Total_Labor,Total_Weight,Delete_Flag,Modified_By) Values ( @Warehouse,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Counter,@Entry_Date,@Value_Date,@C_ID,@Total_Labor
    ,@Total_Weight,'0',@Modified_By)      ; SELECT SCOPE_IDENTITY()"
                cmd = New SqlCommand(sql, con, tr)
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
                WS_ID = cmd.ExecuteScalar()

                ' Ties every detail row carrying this form's Entry_Date to the new header,
                ' whatever its delete_Flag, replacing the "0" written by B_Add.
                sql = "Update WholeSale_Details set WS_ID=@WS_ID where entry_date =@Entry_Date "
                cmd = New SqlCommand(sql, con, tr)
                cmd.Parameters.Add("@WS_ID", SqlDbType.NVarChar).Value = WS_ID
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
                cmd.ExecuteNonQuery()

                ' With (updlock), SQL Server holds an update lock on the client row until commit,
                ' so another transaction doing the same read-then-update waits instead of reading
                ' the same balance.
                sql = "Select Account_balance,Account_balance_Gold from clients with (updlock) where id=@C_ID"
                cmd = New SqlCommand(sql, con, tr)
                cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
                adp = New SqlDataAdapter(cmd)
                Dim ds7 As New DataTable
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(ds7)
                DG_Temp.DataSource = ds7
                ' The balances are read back through DG_Temp: cell (0,0) is Account_balance and
                ' cell (1,0) is Account_balance_Gold.
                Balance_Before = DG_Temp(0, 0).Value.ToString
                Balance_Before_Gold = DG_Temp(1, 0).Value.ToString
                ' Example: a balance of 1000 with 35 labour gives 1035, and 50 g gold plus 7.54
                ' gives 57.54. Net returns are stored negative, so they lower the balance. A
                ' non-numeric value makes CDbl throw, which rolls the save back.
                Balance_After = CDbl(Balance_Before) + CDbl(T_Total_Operation_Labor.Text)
                Balance_after_Gold = CDbl(Balance_Before_Gold) + CDbl(T_Total_Operation_Gold.Text)

                sql = " Insert Into Client_Statement ( Warehouse,Entry_date,Debit,Credit,balance_before,balance_after,Reference,
            C_ID,R_ID,Priority,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams) values (@Warehouse,@Entry_date,@Debit,'0',@balance_before,
         @balance_after,'Whole Sale Operation',
         @C_ID,@R_ID,'3',@Debit_Grams,'0',@balance_before_Grams,@balance_after_Grams)"
                ' Records labour as Debit and gold as Debit_Grams, with both credits '0', the
                ' fixed reference text, R_ID set to the header id and priority '3'.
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


                sql = "Update Clients set Last_Transaction_Date=@Last_Transaction_Date,account_balance =@account_balance,account_balance_Gold =@account_balance_Gold  where id= @C_ID"
                ' Writes the same after-balances recorded in the statement row, keeping the two
                ' consistent.
                cmd = New SqlCommand(sql, con, tr)
                cmd.Parameters.Add("@Last_Transaction_Date", SqlDbType.NVarChar).Value = CStr(Now)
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
                ' Set before Close so FormClosing neither prompts nor soft-deletes the rows just
                ' saved.
                Save_Flag = 1
                ' Frm_Main.Dynamic_Print_Layouts chooses which print form receives WS_ID.
                If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
                    Frm_Print_WholeSale_Transaction_Dynamic.WS_ID = WS_ID
                    Frm_Print_WholeSale_Transaction_Dynamic.Show()
                Else
                    Frm_Print_WholeSale_Transaction.WS_ID = WS_ID
                    Frm_Print_WholeSale_Transaction.Show()
                End If
                Me.Close()
        End Select


    End Sub

    Private Sub Frm_Operations_Gold_WholeSale_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Language, layout and hover texts are applied before any data is bound.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first entry in appSettings.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Save_Flag = 0
        ' Now is converted to text using the current culture. This string then identifies the
        ' session's rows.
        Entry_Date = Now
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' Frm_Main.Inventory_Warehouses decides whether the warehouse picker is shown.
        ' Frm_Main.Gen_Update_Warehouse decides whether it can be changed.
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
        ' Binding the list can change the selection, so the default warehouse text is assigned
        ' again after DisplayMember is set.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns.Item("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
    End Sub

    Private Sub DG_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Details.CellContentClick
        If e.RowIndex < 0 OrElse e.ColumnIndex <> 0 Then Exit Sub
        ' Only the Delete button (column 0) acts, on its own row, and its ID is read from column 1.
        Select Case Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Stock Entry ?" _
                                                   , MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Delete !")
            Case MsgBoxResult.Yes
                ' A soft delete: the row keeps its data and is only flagged with the user and
                ' time. Load_Details then drops it from the grid and totals.
                sql = " update WholeSale_Details set delete_Flag='1',delete_user=@delete_user,delete_date=@delete_date  where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@delete_user", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@delete_date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Details(1, e.RowIndex).Value.ToString
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                Cls_Other_Functions.LocalizedMsgBox("Entry Successfully Deleted.", MsgBoxStyle.Information, "")
                Load_Details()
        End Select
    End Sub

    ''' <summary>
    ''' Checks run in order and only the first failure is reported. Each valid item is written
    ''' immediately, outside any transaction, and waits with WS_ID "0" until save links it.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        If CB_Stock_Type.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Stock Type is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Weight.Text = "" Or T_Weight_995.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Weight is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Labor.Text = "" Or T_Total_Labor.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Gold Price is mandatory", MsgBoxStyle.Information, "")
        ElseIf C_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Client Selection is mandatory", MsgBoxStyle.Information, "")
        Else
            Dim Transaction_Type As String
            If RB_Sales.Checked = True Then
                Transaction_Type = "Sales"
            Else
                Transaction_Type = "Returns"
            End If
            If T_Gold_Factor.Text = "" Then
                ' An empty factor is stored as "0" rather than left blank. This assignment also
                ' fires Check_Weight.
                T_Gold_Factor.Text = "0"
            End If
            sql = "Insert into WholeSale_Details (Warehouse,Operation_Day,Operation_Day_Order_ID,Shift_ID,Counter,
            WS_ID,Entry_Date,Value_Date,C_ID,Description,Stock_Type,Weight,Weight_995,Labor,Total_Labor,Delete_Flag,Transaction_Type,Gold_Factor) 
            Values ( @Warehouse,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Counter,
            @WS_ID,@Entry_Date,@Value_Date,@C_ID,@Description,@Stock_Type,@Weight,@Weight_995,@Labor,
                @Total_Labor,@Delete_Flag,@Transaction_Type,@Gold_Factor)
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
            ' Returns store weight, 995 weight, labour and total labour negated, for example 10
            ' becomes "-10", so the SUMs in Load_Details net sales against returns.
            If Transaction_Type = "Returns" Then
                cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = CStr(CDbl(T_Weight.Text) * -1)
                cmd.Parameters.Add("@Weight_995", SqlDbType.NVarChar).Value = CStr(CDbl(T_Weight_995.Text) * -1)
                cmd.Parameters.Add("@Labor", SqlDbType.NVarChar).Value = CStr(CDbl(T_Labor.Text) * -1)
                cmd.Parameters.Add("@Total_Labor", SqlDbType.NVarChar).Value = CStr(CDbl(T_Total_Labor.Text) * -1)
            Else
                cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_Weight.Text
                cmd.Parameters.Add("@Weight_995", SqlDbType.NVarChar).Value = T_Weight_995.Text
                cmd.Parameters.Add("@Labor", SqlDbType.NVarChar).Value = T_Labor.Text
                cmd.Parameters.Add("@Total_Labor", SqlDbType.NVarChar).Value = T_Total_Labor.Text
            End If
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Transaction_Type", SqlDbType.NVarChar).Value = Transaction_Type
            cmd.Parameters.Add("@Gold_Factor", SqlDbType.NVarChar).Value = T_Gold_Factor.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Load_Details()
            ' Clearing the inputs fires their TextChanged handlers. With an empty weight,
            ' Check_Weight does nothing, so the form is ready for the next item.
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
    ''' Both queries select only live rows for this Entry_Date: the first fills the grid and the
    ''' second the operation totals.
    ''' </summary>
    Sub Load_Details()
        sql = " Select ID, Transaction_Type,Description,Stock_Type,Gold_Factor,Weight,Weight_995,Labor,Total_Labor From WholeSale_Details  where delete_Flag='0' and entry_Date=@Entry_Date "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
        adp = New SqlDataAdapter(cmd)
        Dim ds6 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds6)
        con.Close()
        DG_Details.DataSource = ds6
        ' Index 1 holds the ID column. It is hidden from view but still read by the delete handler
        ' and FormClosing.
        DG_Details.Columns(1).Visible = False

        sql = "Select Sum(Weight_995), Sum(Total_Labor) From WholeSale_Details  where delete_Flag='0' and entry_Date=@Entry_Date "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
        adp = New SqlDataAdapter(cmd)
        Dim ds7 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds7)
        con.Close()
        ' The totals on screen come from the database rather than the grid, so they always follow
        ' the stored signed values. With no live items the sums are NULL and the totals are left empty.
        If ds7.Rows.Count > 0 Then
            T_Total_Operation_Gold.Text = ds7.Rows(0).ItemArray(0).ToString
            T_Total_Operation_Labor.Text = ds7.Rows(0).ItemArray(1).ToString
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BP_utton2.Click
        ' Receiver tells Frm_LookUp which form opened it before it is shown.
        Frm_LookUp.Receiver = "Client Buy Gold WholeSale"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' Without a save, the user must confirm. Yes soft-deletes the rows shown in the grid, and No
    ''' cancels the close.
    ''' </summary>
    Private Sub Frm_Operations_Gold_WholeSale_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Save_Flag <> 1 Then
            If MessageBox.Show("Are you Sure you want to Close?", "Close Confirmaiton", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ' The loop marks rows 0 up to RowCount − 2 and leaves the last grid row alone. For
                ' example, RowCount 4 flags rows 0, 1 and 2, reading each ID from column 1.
                If Save_Flag = 0 And DG_Details.RowCount <> 1 Then
                    Dim aa As Integer
                    aa = 0
                    Do
                        sql = " update WholeSale_Details set delete_Flag='1',delete_user=@delete_user,delete_date=@delete_date  where id= @ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@delete_user", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                        cmd.Parameters.Add("@delete_date", SqlDbType.NVarChar).Value = CStr(Now)
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Details(1, aa).Value.ToString
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                        aa = aa + 1
                    Loop Until aa = DG_Details.RowCount - 1
                End If
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stopping the timer first prevents another tick from reading the port as it closes. The port
    ''' is closed only if Check_Scale_Connectivity assigned it.
    ''' </summary>
    Private Sub Frm_Operations_WholeSale1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Timer_Scale.Stop()
        If comPort1 IsNot Nothing Then comPort1.Close()
    End Sub
End Class
