' Records a purchase of gold and money from a supplier, or from a client linked to a supplier, and
' books it into balances, statements and the funds history. The user picks the party through the
' lookup form opened on load, then enters or reads from a serial scale a weight, a stock type,
' optional purity and a loss percentage; the TextChanged handlers keep the fine-gold amount and
' the grams after loss current. SAVE_PMT writes every database change in one SQL transaction and
' reports the outcome through Transaction_Failed, which each save button checks before printing,
' opening the supplier payment form, clearing or closing. The shared sql, con, cmd and adp fields
' are reused by every database step, and con is opened and closed around each one. The save flag
' tells FormClosing whether the rows keyed by T_E_ID are to be deleted.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO.Ports

Public Class Frm_Operations_Purchase_From_Supplier
    ''' <summary>
    ''' Shared by every database step in the form; con is only created in the Load handler, so no
    ''' database method can run before the form has loaded.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Set by the caller; a C_ID other than "" or "0", together with Frm_Main.Link_Supplier_Client
    ''' = "1", sends the save to the Clients tables instead of the Suppliers tables.
    ''' </summary>
    Public C_ID, Type As String
    ''' <summary>
    ''' When the caller sets this to "NEW", SAVE_PMT replaces LBP_RATE with the current buy rate
    ''' before storing it.
    ''' </summary>
    Public Receiver As String
    ''' <summary>
    ''' Secondary_Currency has Trim called on it at the start of each save, so the caller must set
    ''' it first; the value "Secondary" makes the stored total the secondary-currency amount alone.
    ''' Balance_After_Gold is filled during the save and printed afterwards.
    ''' </summary>
    Public Balance_After_Gold, Secondary_Currency As String
    ''' <summary>
    ''' Fine gold after the loss percentage, kept as text because it is passed straight into SQL
    ''' parameters.
    ''' </summary>
    Public Gold_Amount_After_Loss As String
    ''' <summary>
    ''' Set to "1" only when the due-date box is checked; otherwise it stays Nothing and Sql_Text
    ''' sends it as "".
    ''' </summary>
    Public Due_Date_Flag As String
    ''' <summary>
    ''' Becomes 1 when the purchase table had no rows, i.e. this is the first purchase ever saved.
    ''' </summary>
    Dim Prim_Inv As Integer
    ''' <summary>
    ''' Stays 0 until SAVE_PMT commits; while it is 0, closing the form deletes the rows stored
    ''' under T_E_ID.
    ''' </summary>
    Dim save As Integer
    Dim Save_Transaction As Integer
    ''' <summary>
    ''' Total of the purchase in the main currency, built from the USD and secondary amounts and the
    ''' buy rate.
    ''' </summary>
    Public Expense_Amount As Double
    ''' <summary>
    ''' Rate written with the purchase; it keeps whatever the caller assigned unless Receiver is
    ''' "NEW".
    ''' </summary>
    Public LBP_RATE As Double
    Public Old_Expense_Amount As Double
    Dim Safe_Cheques_Before As String
    Dim Cashier_Cheques_Before As String
    Dim Safe_Secondary As String
    ''' <summary>
    ''' Balances read from the newest funds row in SAVE_PMT and carried as text so they can be
    ''' copied unchanged into the next funds row.
    ''' </summary>
    Dim Safe_Usd_Before, Safe_Gold_Balance_18K, Safe_Gold_Balance_21K, Safe_Gold_Balance_24K, Safe_Gold_Balance_14K As String
    Dim Cashier_Usd_Before, Add_Funds As String
    Dim Buying_Price_Per_Gram_Real, Safe_Gold_Balance_995, Safe_Gold_Balance_22K, Safe_Cheques_Balance, Cashier_Balance_Cheques As String
    ''' <summary>
    ''' Karat balances for the new funds row; only the one that matches the stock type gets the
    ''' weight added.
    ''' </summary>
    Dim Safe_Gold_Balance_After_18K, Safe_Gold_Balance_After_21K, Safe_Gold_Balance_After_14K, Safe_Gold_Balance_After_24K, Safe_Gold_Balance_After_22K, Safe_Gold_Balance_After_995 As String
    Dim GP_995, GP_22K, GP_24K, GP_18K, GP_14K, GP_21K, GP_ID, Balance_After, Entry_Date, Safe_Gold, Safe_Usd_Balance, Cashier_Balance_USD As String
    ''' <summary>
    ''' Shared by every command in SAVE_PMT, so either all purchase, balance, statement and fund
    ''' rows are kept or none are.
    ''' </summary>
    Dim transaction As SqlTransaction = Nothing
    ''' <summary>
    ''' "0" after a committed save and "1" after a refused or rolled-back one; the save buttons act
    ''' only on "0".
    ''' </summary>
    Dim Transaction_Failed As String = "0"
    Dim buffer As String
    ''' <summary>
    ''' Port state recorded right after the scale port is opened.
    ''' </summary>
    Dim blOpen_C, blOpen_C1 As Boolean
    Dim blRtsEnabled_C, blRtsEnabled_C1 As Boolean
    ''' <summary>
    ''' Opened in Check_Scale_Connectivity and closed in FormClosing; it stays Nothing when no scale
    ''' is connected.
    ''' </summary>
    Public comPort1 As System.IO.Ports.SerialPort

    ''' <summary>
    ''' Passes a string parameter value as text, turning Nothing into "" so that AddWithValue always
    ''' receives a value rather than an empty parameter.
    ''' </summary>
    Private Shared Function Sql_Text(ByVal value As Object) As String
        If value Is Nothing Then
            Return ""
        End If
        Return CStr(value)
    End Function

    ''' <summary>
    ''' Saves and keeps the form open for another entry, clearing the inputs and optionally opening
    ''' the supplier payment form for the same supplier.
    ''' </summary>
    Private Sub B_Save_New_Click(sender As Object, e As EventArgs) Handles B_Save_New.Click
        SAVE_PMT()

        If Transaction_Failed = "0" Then
            ' A purchase booked against a linked client gets no supplier payment, so this branch
            ' does nothing.
            If C_ID <> "" And C_ID <> "0" And Frm_Main.Link_Supplier_Client = "1" Then
            Else
                If CB_Settle_Payment.Checked = True Then
                    Frm_Accounts_Supplier_Payment.T_S_ID.Text = T_S_ID.Text
                    ' Column positions in this select are read by index below (0 id, 2 balance, 3
                    ' gold balance, 4 MOF, 6 mobile, 8 address), so reordering it shifts every
                    ' value handed to the payment form.
                    sql = " select id as [SUPPLIER ID],Name,account_balance,Account_Balance_Gold,
                MOF,Phone,mobile,email,address,Active_Date,Default_Currency 
                from Suppliers where ID=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", T_S_ID.Text)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable

                    con.Open()
                    ' The select runs once here and again inside Fill; only Fill's result reaches
                    ' the grid.
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    con.Close()
                    DG_Temp.DataSource = dt


                    'Open Form Supplier Payment and Supply All Fields
                    Frm_Accounts_Supplier_Payment.T_NAME.Text = T_Name.Text
                    ' Reads row 0 of the lookup; if no supplier has this ID, the grid has no rows
                    ' and this line throws.
                    Frm_Accounts_Supplier_Payment.T_S_ID.Text = DG_Temp.Item(0, 0).Value.ToString
                    Frm_Accounts_Supplier_Payment.T_Account_USD.Text = DG_Temp.Item(2, 0).Value.ToString
                    Frm_Accounts_Supplier_Payment.T_Account_Gold.Text = DG_Temp.Item(3, 0).Value.ToString
                    Frm_Accounts_Supplier_Payment.MOF = DG_Temp.Item(4, 0).Value.ToString
                    Frm_Accounts_Supplier_Payment.Mobile = DG_Temp.Item(6, 0).Value.ToString
                    Frm_Accounts_Supplier_Payment.Address = DG_Temp.Item(8, 0).Value.ToString
                    Frm_Accounts_Supplier_Payment.Default_Currency = DG_Temp.Item("Default_Currency", 0).Value.ToString.Trim
                    ' "NEW" tells the payment form it is opened for a fresh payment.
                    Frm_Accounts_Supplier_Payment.RECEIVER = "NEW"
                    Frm_Accounts_Supplier_Payment.Show()
                End If
            End If
            ' Clearing T_Weight while a stock type is still selected makes T_Weight_TextChanged
            ' fail to parse "" and clear T_Gold_Amount; with no stock type it copies "" instead.
            ' Either way the gold amount ends up empty. The save flag stays 1, so closing later
            ' deletes nothing.
            T_Account.Clear()
            T_AMOUNT_LBP.Clear()
            T_AMOUNT_USD.Clear()
            T_E_ID.Clear()
            T_Weight.Clear()
            T_Loss_Percentage.Clear()
            T_OUNCE_PRICE.Clear()
            T_Name.Clear()
            T_S_ID.Clear()
            T_Account_Gold.Clear()
            T_Purity_A.Clear()
            T_Purity_B.Clear()
            CB_Stock_Type.Text = ""


        End If

    End Sub

    ''' <summary>
    ''' Any change to purity, loss or stock type recomputes the gold amount through the weight
    ''' handler.
    ''' </summary>
    Private Sub T_Purity_B_TextChanged(sender As Object, e As EventArgs) Handles T_Purity_B.TextChanged
        T_Weight_TextChanged(Nothing, Nothing)
    End Sub

    Private Sub T_Purity_A_TextChanged(sender As Object, e As EventArgs) Handles T_Purity_A.TextChanged
        T_Weight_TextChanged(Nothing, Nothing)
    End Sub

    Private Sub T_AMOUNT_LBP_TextChanged(sender As Object, e As EventArgs) Handles T_AMOUNT_LBP.TextChanged

    End Sub

    Private Sub T_Loss_Percentage_TextChanged(sender As Object, e As EventArgs) Handles T_Loss_Percentage.TextChanged
        T_Weight_TextChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' USD amount = ounce quantity × ounce price, rounded to 2 places and forced positive; 2 ×
    ''' 2350.5 gives 4701. A parse failure leaves the amount unchanged, and a change to the weight
    ''' alone does not re-run this.
    ''' </summary>
    Private Sub T_OUNCE_PRICE_TextChanged(sender As Object, e As EventArgs) Handles T_OUNCE_PRICE.TextChanged

        Try
            T_AMOUNT_USD.Text = Math.Round(CType(T_Weight.Text, Double) * CType(T_OUNCE_PRICE.Text, Double), 2)
            If CType(T_AMOUNT_USD.Text, Double) < 0 Then
                T_AMOUNT_USD.Text = CType(T_AMOUNT_USD.Text, Double) * -1
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub T_AMOUNT_USD_TextChanged(sender As Object, e As EventArgs) Handles T_AMOUNT_USD.TextChanged


    End Sub

    Private Sub CB_Stock_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type.SelectedIndexChanged
        ' Only "OUNCE" shows the ounce price input and relabels the weight as a quantity; every
        ' other stock type is weighed in grams.
        If CB_Stock_Type.Text = "OUNCE" Then
            L_Weight.Text = "OUNCE QTY"
            L_Ounce_Price.Visible = True
            T_OUNCE_PRICE.Visible = True
        Else
            L_Weight.Text = "WEIGHT IN GRAM"
            L_Ounce_Price.Visible = False
            T_OUNCE_PRICE.Visible = False
        End If
        T_Weight_TextChanged(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Each tick polls the scale; any error is ignored so the timer keeps running.
    ''' </summary>
    Private Sub Timer_Scale_Tick(sender As Object, e As EventArgs) Handles Timer_Scale.Tick
        Try
            Load_Balance_Connection_NEW()
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Converts the entered weight into fine gold in T_Gold_Amount and then adds the loss. No stock
    ''' type means the weight is already fine gold. "OUNCE" multiplies the ounce quantity either by
    ''' 32 × A/B or by the grams-per-troy-ounce factor × 999.9/995. A karat uses A/B when both
    ''' purities are given, otherwise karat/24 scaled to the main fund fineness.
    ''' </summary>
    Private Sub T_Weight_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Weight.TextChanged
        Try
            If CB_Stock_Type.Text = "" Then
                ' The weight is copied as typed, so a non-numeric value only fails later in the
                ' loss step.
                T_Gold_Amount.Text = T_Weight.Text
            Else
                If CB_Stock_Type.Text = "OUNCE" Then
                    If T_Purity_A.Text <> "" And T_Purity_B.Text <> "" Then
                        T_Gold_Amount.Text = CType(T_Weight.Text, Double) * 32 * CType(T_Purity_A.Text, Double) / CType(T_Purity_B.Text, Double)
                    Else
                        ' 1 ounce gives 31.1034768 × 999.9 / 995 ≈ 31.2566 g; this branch is not
                        ' rounded.
                        T_Gold_Amount.Text = CType(T_Weight.Text, Double) * 31.1034768 * 999.9 / 995

                    End If
                Else
                    If T_Purity_A.Text <> "" And T_Purity_B.Text <> "" Then
                        ' 10 g with purity 750/995 gives 7.5377, stored as 7.54.
                        T_Gold_Amount.Text = CType(T_Weight.Text, Double) * CType(T_Purity_A.Text, Double) / CType(T_Purity_B.Text, Double)
                        T_Gold_Amount.Text = Math.Round(CType(T_Gold_Amount.Text, Double), 2)
                    Else
                        ' "18K" becomes 18; a stock type whose text is not a number followed by K
                        ' fails the conversion and the Catch clears the amount.
                        Dim Fund_Type As String = CB_Stock_Type.Text.Replace("K", "")
                        T_Gold_Amount.Text = CType(T_Weight.Text, Double) * CType(Fund_Type, Integer) / 24
                        If Frm_Main.Main_Gold_Fund_Type <> "" Then
                            ' 10 g of 18K: 10 × 18 / 24 = 7.5, then × 1000 / 995 = 7.5377, rounded
                            ' to 7.538 here and to 7.54 on the next line.
                            T_Gold_Amount.Text = (Math.Round(CType(T_Gold_Amount.Text, Double) * 1000 / CType(Frm_Main.Main_Gold_Fund_Type, Double), 3))

                        Else
                            T_Gold_Amount.Text = (Math.Round(CType(T_Gold_Amount.Text, Double) * 1000 / 995, 3))

                        End If
                        T_Gold_Amount.Text = Math.Round(CType(T_Gold_Amount.Text, Double), 2)

                    End If
                End If

            End If

            ' Grams after loss = gold × (1 + loss/100), to 2 places; 7.54 with 2 gives 7.6908,
            ' stored as 7.69. An empty loss leaves the previous value in place.
            If T_Loss_Percentage.Text <> "" Then
                T_Grams_After_Loss.Text = Math.Round(CType(T_Gold_Amount.Text, Double) + CType(T_Gold_Amount.Text, Double) * 0.01 * CType(T_Loss_Percentage.Text, Double), 2)
            End If
        Catch
            ' Any conversion failure, such as an empty weight under a karat type, empties the gold
            ' amount instead of showing a stale one.
            T_Gold_Amount.Clear()
        End Try

    End Sub


    ''' <summary>
    ''' Accepts digits, backspace (8), '.' (46) and '-' (45). A minus is kept only when the box is
    ''' empty, and a second decimal point is rejected.
    ''' </summary>
    Private Sub T_CP_LBP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_AMOUNT_LBP.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If Asc(e.KeyChar) = 45 Then
                If T_AMOUNT_LBP.Text = "" Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            End If
            If e.KeyChar = "." Then
                If T_AMOUNT_LBP.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Rejects the single-quote key (39) in remarks and lets every other key through.
    ''' </summary>
    Private Sub TB_Remarks_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Remarks.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True

        Else

            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Saves, prints, optionally opens the supplier payment form, then closes. Print_Purchase reads
    ''' the totals this save has just computed, so it must run after a successful SAVE_PMT.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_Save_Print.Click
        SAVE_PMT()
        If Transaction_Failed = "0" Then

            Print_Purchase()
            If C_ID <> "" And C_ID <> "0" And Frm_Main.Link_Supplier_Client = "1" Then
                'The supplier is a linked client: no supplier payment
            Else
                If CB_Settle_Payment.Checked = True Then
                    Frm_Accounts_Supplier_Payment.T_S_ID.Text = T_S_ID.Text
                    sql = " select id as [SUPPLIER ID],Name,account_balance,Account_Balance_Gold,
                MOF,Phone,mobile,email,address,Active_Date,Default_Currency 
                from Suppliers where ID=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", T_S_ID.Text)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable

                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    con.Close()
                    DG_Temp.DataSource = dt


                    'Open Form Supplier Payment and Supply All Fields
                    Frm_Accounts_Supplier_Payment.T_NAME.Text = T_Name.Text
                    Frm_Accounts_Supplier_Payment.T_S_ID.Text = DG_Temp.Item(0, 0).Value.ToString
                    Frm_Accounts_Supplier_Payment.T_Account_USD.Text = DG_Temp.Item(2, 0).Value.ToString
                    Frm_Accounts_Supplier_Payment.T_Account_Gold.Text = DG_Temp.Item(3, 0).Value.ToString
                    Frm_Accounts_Supplier_Payment.MOF = DG_Temp.Item(4, 0).Value.ToString
                    Frm_Accounts_Supplier_Payment.Mobile = DG_Temp.Item(6, 0).Value.ToString
                    Frm_Accounts_Supplier_Payment.Address = DG_Temp.Item(8, 0).Value.ToString
                    Frm_Accounts_Supplier_Payment.Default_Currency = DG_Temp.Item("Default_Currency", 0).Value.ToString.Trim
                    Frm_Accounts_Supplier_Payment.RECEIVER = "NEW"
                    Frm_Accounts_Supplier_Payment.Show()
                End If

            End If
            ' The save flag is 1 here, so the close handler keeps the saved rows.
            Me.Close()
        End If
    End Sub


    Private Sub T_Amount_USD_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_AMOUNT_USD.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If Asc(e.KeyChar) = 45 Then
                If T_AMOUNT_USD.Text = "" Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            End If
            If e.KeyChar = "." Then
                If T_AMOUNT_USD.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Rows are deleted only when no save has committed, and each delete runs in its own Try so a
    ''' failure in the first still lets the second run. Errors are ignored so the form can always
    ''' close.
    ''' </summary>
    Private Sub Frm_Operations_Expense_New_Gold_Purchase_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If save = 0 Then
            Try
                sql = "delete Supplier_Purchases where E_ID=@E_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@E_ID", T_E_ID.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Catch ex As Exception

            End Try

            Try
                sql = "delete expense_details where E_ID=@E_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@E_ID", T_E_ID.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Catch ex As Exception

            End Try
        End If

        Try
            ' comPort1 is Nothing when the scale never connected; the resulting exception is
            ' swallowed.
            comPort1.Close()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Prepares the form: language and layout, the connection string from the first appSettings
    ''' entry, defaults for the add-funds option and the gold label, and warehouse visibility. It
    ''' then checks the scale and opens the supplier lookup.
    ''' </summary>
    Private Sub Frm_Operations_Expense_New_Gold_Purchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        'FORM LAYOUT CONFIGS
        ControlCustomizer.LayoutConfigFromMain(Me)

        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' The load time is kept as text and later written as the funds row's Last_Modified and the
        ' fund statement date.
        Entry_Date = Now()
        Prim_Inv = 0
        save = 0
        ' T_Account may already hold a balance set by the caller when the form loads.
        T_Balance_Before.Text = T_Account.Text
        If Frm_Main.Default_Supp_PO_Gold_Fund_Check.Trim = "1" Then
            CB_Add_Funds.Checked = True
        End If

        ' For one configured business name, users whose profile is not Admin cannot change the
        ' add-funds choice.
        If Frm_Main.Business_Name = "Solvilio Jewelry" And Frm_Main.User_Profile <> "Admin" Then
            CB_Add_Funds.Enabled = False
        Else
            CB_Add_Funds.Enabled = True
        End If


        ' The gold group label shows the main fund fineness, with 995 when none is configured; the
        ' same default applies in the weight conversion.
        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            GB_Gold.Text = "Gold Amount ".ToUpper + Frm_Main.Main_Gold_Fund_Type
        Else
            GB_Gold.Text = "Gold Amount ".ToUpper + "995"

        End If

        T_Entry_Date_Time.Text = Now()

        'Warehouse
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        ' The warehouse can be changed unless general updating is "OFF" and dynamic warehouses are
        ' not enabled.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' Set again after binding because assigning DataSource selects the list's first item and
        ' replaces the earlier text.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        'When the secondary currency is deactivated, Make this group invisible
        If Frm_Main.Secondary_Currency_Feature <> "1" Then
            L_LBP.Visible = False
            T_AMOUNT_LBP.Visible = False
        End If

        'Labels To Currency
        L_LBP.Text = Frm_Main.Secondary_Currency_Label
        L_Main.Text = Frm_Main.Main_Currency_Label

        ' The port is opened only when the main form reports the scale as connected, in either
        ' letter case.
        If Frm_Main.L_Connection.Text = "Balance Connected" Or Frm_Main.L_Connection.Text = "Balance Connected".ToUpper Then

            Check_Scale_Connectivity()
        End If

        ' Opens the lookup form tagged "Supplier Expense" as soon as this form loads.
        B_Load_Client_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Opens the configured COM port, applies baud, data bits, parity, stop bits and handshake from
    ''' Frm_Main, then starts the polling timer. Any exception marks the scale as not connected
    ''' instead.
    ''' </summary>
    Sub Check_Scale_Connectivity()
        Try
            ' The settings are applied to the port after it has been opened.
            comPort1 = My.Computer.Ports.OpenSerialPort(Frm_Main.Com_Port)
            blOpen_C1 = comPort1.IsOpen
            blRtsEnabled_C1 = comPort1.RtsEnable
            comPort1.ReadTimeout = 90000
            comPort1.BaudRate = Frm_Main.BaudRate
            comPort1.DataBits = Frm_Main.DataBits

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


            ' An unmatched stop-bits or handshake text leaves the port's current setting
            ' unchanged.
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

            Frm_Main.L_Connection.Text = "Balance Connected"
            Frm_Main.L_Connection.Visible = True

            Timer_Scale.Start()

        Catch

            Frm_Main.L_Connection.Text = "Balance Not-Connected"
            Frm_Main.L_Connection.Visible = True

        End Try
    End Sub

    ''' <summary>
    ''' Reads whatever the scale has sent since the last tick, without waiting, and passes it
    ''' through Cls_Filter_Balance_String.Filter_Balance. The result goes into T_Weight, whose
    ''' TextChanged recomputes the gold amount.
    ''' </summary>
    Sub Load_Balance_Connection_NEW()


        Try

            buffer = ""
            buffer += comPort1.ReadExisting()


        Catch

        End Try
        Try
            ' An empty read leaves T_Weight alone, so a quiet scale does not wipe a typed weight.
            If buffer <> "" Then
                T_Weight.Text = Cls_Filter_Balance_String.Filter_Balance(buffer)
            End If


        Catch

        End Try

        Timer_Scale.Enabled = True
        buffer = ""

    End Sub

    Private Sub CB_Expense_Type_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub B_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Validates, normalises and stores the purchase in one transaction. It first inserts and fills
    ''' the purchase row, then updates either the linked client or the supplier balance with a
    ''' statement line, and optionally writes a new funds row with a fund statement. Success sets
    ''' save to 1 and Transaction_Failed to "0".
    ''' </summary>
    Sub SAVE_PMT()
        ' A save refused below counts as failed, so the buttons that call this keep the form open.
        Transaction_Failed = "1"
        ' One non-empty amount is enough; blank fields are turned into "0" below so the later
        ' conversions do not fail.
        If T_AMOUNT_LBP.Text = "" And T_AMOUNT_USD.Text = "" And T_Gold_Amount.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Amount Is Mandatory", MsgBoxStyle.Information, " ")
            Exit Sub
        End If
        If T_S_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier is Mandatory", MsgBoxStyle.Information, " ")
            Exit Sub
        End If
        'Prevent Double clicking causing double entry
        B_Save_Print.Visible = False
        B_Save.Visible = False

        If T_AMOUNT_LBP.Text = "" Then
            T_AMOUNT_LBP.Text = "0"
        End If
        If T_AMOUNT_USD.Text = "" Then
            T_AMOUNT_USD.Text = "0"
        End If
        If T_Gold_Amount.Text = "" Then
            T_Gold_Amount.Text = "0"
        End If
        If T_Loss_Percentage.Text = "" Then
            T_Loss_Percentage.Text = "0"
        End If

        If CB_Due_Date_Flag.Checked Then
            Due_Date_Flag = "1"
        End If


        ' With "Secondary", the total is the secondary amount alone and the USD field is ignored.
        If Secondary_Currency.Trim = "Secondary" Then
            Expense_Amount = CType(T_AMOUNT_LBP.Text, Double)
        Else
            ' Multiply: secondary 2 at rate 1.1 plus USD 3 gives 5.2. Divide: 895000 at rate 89500
            ' plus USD 100 gives 10 + 100 = 110. Both are rounded to 3 places.
            If Frm_Main.Currency_Control = "Multiply" Then

                Expense_Amount = CType(CType(T_AMOUNT_LBP.Text, Double) * CType(Frm_Main.LBP_RATE_Buy, Double) + CType(T_AMOUNT_USD.Text, Double), String)
                Expense_Amount = CType(Math.Round(Expense_Amount, 3), String)

            Else

                Expense_Amount = CType(CType(T_AMOUNT_LBP.Text, Double) / CType(Frm_Main.LBP_RATE_Buy, Double) + CType(T_AMOUNT_USD.Text, Double), String)
                Expense_Amount = CType(Math.Round(Expense_Amount, 3), String)
            End If
        End If


        If Receiver = "NEW" Then
            LBP_RATE = CType(Frm_Main.LBP_RATE_Buy, Double)
        End If
        If CB_Add_Funds.Checked Then
            Add_Funds = "1"
        Else
            Add_Funds = "0"
        End If

        'Start Transaction

        Try
            'OPEN CONNECTION
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            con.Open()
            transaction = con.BeginTransaction()
            ' The flag is cleared only after the transaction has started; a failure before this
            ' point leaves it at "1".
            Transaction_Failed = "0"

            'Find The Max ID
            Try
                ' The next purchase number is the table's maximum plus one, read inside the
                ' transaction (41 gives 42). An empty table returns NULL, which reads as "" and
                ' starts the numbering at 1.
                sql = " select max(E_ID) FROM Supplier_Purchases "
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim dt_Temp As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Temp)
                DG_DROP.DataSource = dt_Temp
                T_E_ID.Text = DG_DROP.Item(0, 0).Value.ToString
                If T_E_ID.Text = "" Then
                    T_E_ID.Text = "1"
                    Prim_Inv = 1
                Else
                    T_E_ID.Text = CType(T_E_ID.Text, Integer) + 1
                End If
            Catch
                T_E_ID.Text = "1"
            End Try
            If T_Gold_Amount.Text = "" Then
                T_Gold_Amount.Text = "0"
            End If
            If T_Loss_Percentage.Text = "" Then
                T_Loss_Percentage.Text = "0"
            End If
            ' Recomputed from the gold amount and loss instead of read from T_Grams_After_Loss, so
            ' the stored grams always match the formula: 7.54 at 2 gives 7.69.
            Gold_Amount_After_Loss = Math.Round(CType(T_Gold_Amount.Text, Double) + CType(T_Gold_Amount.Text, Double) * 0.01 * CType(T_Loss_Percentage.Text, Double), 2)
            If Gold_Amount_After_Loss = "" Then
                Gold_Amount_After_Loss = "0"
            End If


            ' The row is created with its keys and dates first, and the update below fills the
            ' amounts; both are matched by E_ID and sit in the same transaction.
            sql = " Insert into Supplier_Purchases (Due_Date,Due_Date_Flag,Operation_Day,Operation_Day_Order_Id,Shift_Id,
                Counter,E_ID,Entry_Date, Value_Date,Delete_Flag) values (
                   @Due_Date,@Due_Date_Flag,@Operation_Day,@Operation_Day_Order_Id,@Shift_Id,@Counter,@E_ID,@Entry_Date,@Value_Date,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Transaction = transaction
            cmd.Parameters.AddWithValue("@Due_Date", DTP_Due_Date.Text)
            cmd.Parameters.AddWithValue("@Due_Date_Flag", Sql_Text(Due_Date_Flag))
            cmd.Parameters.AddWithValue("@Operation_Day", Sql_Text(Frm_Main.Operation_Day))
            cmd.Parameters.AddWithValue("@Operation_Day_Order_Id", Sql_Text(Frm_Main.Operation_Day_Order_ID))
            cmd.Parameters.AddWithValue("@Shift_Id", Sql_Text(Frm_Main.Shift_Id))
            cmd.Parameters.AddWithValue("@Counter", Sql_Text(Frm_Main.Counter))
            cmd.Parameters.AddWithValue("@E_ID", T_E_ID.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", T_Entry_Date_Time.Text)
            cmd.Parameters.AddWithValue("@Value_Date", DTP_Expense_Date.Text)
            cmd.ExecuteNonQuery()

            sql = "update Supplier_Purchases set Add_Funds=@Add_Funds,
Warehouse=@Warehouse, modified_by=@Modified_By,
Amount_USD=@Amount_USD, Amount_LBP=@Amount_LBP,
Rate=@Rate, Total=@Total,Gold_Amount =@Gold_Amount,
Loss_Percentage=@Loss_Percentage,Gold_Amount_After_Loss =@Gold_Amount_After_Loss,
Remarks=@Remarks,S_ID=@S_ID, Value_Date =@Value_Date 
where E_id=@E_ID"

            cmd = New SqlCommand(sql, con)
            cmd.Transaction = transaction
            cmd.Parameters.AddWithValue("@Add_Funds", Add_Funds.Trim)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Amount_USD", T_AMOUNT_USD.Text)
            cmd.Parameters.AddWithValue("@Amount_LBP", T_AMOUNT_LBP.Text)
            cmd.Parameters.AddWithValue("@Rate", CStr(LBP_RATE))
            cmd.Parameters.AddWithValue("@Total", CStr(Expense_Amount))
            cmd.Parameters.AddWithValue("@Gold_Amount", T_Gold_Amount.Text)
            cmd.Parameters.AddWithValue("@Loss_Percentage", T_Loss_Percentage.Text)
            cmd.Parameters.AddWithValue("@Gold_Amount_After_Loss", Gold_Amount_After_Loss)
            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
            cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
            cmd.Parameters.AddWithValue("@Value_Date", DTP_Expense_Date.Text)
            cmd.Parameters.AddWithValue("@E_ID", T_E_ID.Text)
            cmd.ExecuteNonQuery()
            ' For a linked client the purchase lowers the client's balances: a balance of 500 with
            ' a total of 110 becomes 390, and gold of 20 with 7.69 grams becomes 12.31. The before
            ' values come from the database inside the transaction.
            If C_ID <> "" And C_ID <> "0" And Frm_Main.Link_Supplier_Client = "1" Then
                sql = "Select Account_Balance,Account_Balance_Gold 
                        From Clients where ID=@C_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@C_ID", C_ID)

                adp = New SqlDataAdapter(cmd)
                Dim dt_Temp As New DataTable
                cmd.Transaction = transaction
                ' Reads the client row inside the transaction; if no row has this ID, reading row
                ' 0 throws and the whole save rolls back.
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Temp)
                DG_Temp.DataSource = dt_Temp
                Dim Account_Balance As String = DG_Temp.Item(0, 0).Value.ToString
                Dim Account_Balance_Gold As String = DG_Temp.Item(1, 0).Value.ToString
                T_Balance_After.Text = CType(Account_Balance, Double) - Expense_Amount
                Balance_After_Gold = CType(Account_Balance_Gold, Double) - Gold_Amount_After_Loss
                sql = " Update Clients set Account_Balance = @Account_Balance,
            Account_Balance_Gold = @Account_Balance_Gold 
            where ID=@C_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                cmd.Parameters.AddWithValue("@Account_Balance", T_Balance_After.Text)
                cmd.Parameters.AddWithValue("@Account_Balance_Gold", Balance_After_Gold)
                cmd.Parameters.AddWithValue("@C_ID", C_ID)
                cmd.ExecuteNonQuery()

                ' Statement lines credit money and grams and carry the purchase number as R_ID, so
                ' they can be traced back to the purchase.
                sql = " Insert Into Client_Statement (Remarks, Entry_date,Debit,Credit,balance_before,
                Balance_After,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
                        Reference,C_ID,R_ID,Priority) values (@Remarks,@Entry_Date,'0',
                         @Credit,@Balance_Before,
                         @Balance_After,'0',@Credit_Grams,
                         @Balance_Before_Grams,@Balance_After_Grams,'PURCHASE ORDER',@C_ID,@R_ID,'2')"
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", DTP_Expense_Date.Text)
                cmd.Parameters.AddWithValue("@Credit", CStr(Expense_Amount))
                cmd.Parameters.AddWithValue("@Balance_Before", Account_Balance)
                cmd.Parameters.AddWithValue("@Balance_After", T_Balance_After.Text)
                cmd.Parameters.AddWithValue("@Credit_Grams", Gold_Amount_After_Loss)
                cmd.Parameters.AddWithValue("@Balance_Before_Grams", Account_Balance_Gold)
                cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_After_Gold)
                cmd.Parameters.AddWithValue("@C_ID", C_ID)
                cmd.Parameters.AddWithValue("@R_ID", T_E_ID.Text)
                cmd.ExecuteNonQuery()
            Else
                ' For a supplier the balances are raised in SQL, while the statement's before and
                ' after values come from the balances shown on the form. T_Account 1000 plus 110
                ' is recorded as 1110.
                sql = " Update Suppliers set Account_Balance = Account_Balance + @Amount,
            Account_Balance_Gold = Account_Balance_Gold + @Gold_Amount where ID=@S_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                cmd.Parameters.AddWithValue("@Amount", Expense_Amount)
                cmd.Parameters.AddWithValue("@Gold_Amount", CDbl(Gold_Amount_After_Loss))
                cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
                cmd.ExecuteNonQuery()
                ' An empty or non-numeric T_Account or T_Account_Gold throws here, and the Catch
                ' rolls back the whole save, including the update already run.
                T_Balance_After.Text = CType(T_Account.Text, Double) + Expense_Amount
                Balance_After_Gold = CType(T_Account_Gold.Text, Double) + Gold_Amount_After_Loss

                sql = " Insert Into Supplier_Statement (Remarks, Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Remarks,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'0',@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams,'PURCHASE ORDER',@S_ID,@R_ID,'2')"
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", DTP_Expense_Date.Text)
                cmd.Parameters.AddWithValue("@Credit", CStr(Expense_Amount))
                cmd.Parameters.AddWithValue("@Balance_Before", T_Account.Text)
                cmd.Parameters.AddWithValue("@Balance_After", T_Balance_After.Text)
                cmd.Parameters.AddWithValue("@Credit_Grams", Gold_Amount_After_Loss)
                cmd.Parameters.AddWithValue("@Balance_Before_Grams", T_Account_Gold.Text)
                cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_After_Gold)
                cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
                cmd.Parameters.AddWithValue("@R_ID", T_E_ID.Text)
                cmd.ExecuteNonQuery()
            End If

            If CB_Add_Funds.Checked = True Then
                'Search For The Latest Operation Balance before Insert Statement & Checks
                sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,
                Safe_Gold_22K, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_995,Safe_Secondary from funds order by id desc"
                cmd = New SqlCommand(sql, con)


                adp = New SqlDataAdapter(cmd)
                Dim dt_Temp As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Temp)
                DG_Temp.DataSource = dt_Temp
                Safe_Usd_Balance = DG_Temp.Item(0, 0).Value.ToString
                Safe_Gold_Balance_18K = DG_Temp.Item(1, 0).Value.ToString
                Safe_Gold_Balance_21K = DG_Temp.Item(2, 0).Value.ToString
                Safe_Gold_Balance_14K = DG_Temp.Item(3, 0).Value.ToString
                Safe_Gold_Balance_24K = DG_Temp.Item(4, 0).Value.ToString
                Safe_Gold_Balance_22K = DG_Temp.Item(5, 0).Value.ToString
                Cashier_Balance_USD = DG_Temp.Item(6, 0).Value.ToString
                Safe_Cheques_Balance = DG_Temp.Item(7, 0).Value.ToString
                Cashier_Balance_Cheques = DG_Temp.Item(8, 0).Value.ToString
                ' The before values are kept so that the fund statement can show each balance
                ' before and after the purchase.
                Dim Safe_Gold_Balance_995_Before = DG_Temp.Item(9, 0).Value.ToString
                Dim Safe_Gold_Balance_After_18K_Before As String = Safe_Gold_Balance_18K
                Dim Safe_Gold_Balance_21K_Before As String = Safe_Gold_Balance_21K
                Dim Safe_Gold_Balance_14K_Before As String = Safe_Gold_Balance_14K
                Dim Safe_Gold_Balance_22K_Before As String = Safe_Gold_Balance_22K
                Dim Safe_Gold_Balance_24K_Before As String = Safe_Gold_Balance_24K
                Safe_Secondary = DG_Temp.Item(10, 0).Value.ToString
                Safe_Gold_Balance_995 = DG_Temp.Item(9, 0).Value.ToString
                Safe_Gold_Balance_After_18K = Safe_Gold_Balance_18K
                Safe_Gold_Balance_After_21K = Safe_Gold_Balance_21K
                Safe_Gold_Balance_After_14K = Safe_Gold_Balance_14K
                Safe_Gold_Balance_After_24K = Safe_Gold_Balance_24K
                Safe_Gold_Balance_After_22K = Safe_Gold_Balance_22K


                ' No stock type adds the fine-gold amount to the 995 column. A karat adds the raw
                ' weight to its own column, so 250 g of 18K plus 10 g gives 260. "OUNCE" or any
                ' other text changes no column.
                If CB_Stock_Type.Text = "" Then
                    Safe_Gold_Balance_995 = CType(DG_Temp.Item(9, 0).Value.ToString, Double) + CType(T_Gold_Amount.Text, Double)
                ElseIf CB_Stock_Type.Text = "18K" Then
                    Safe_Gold_Balance_After_18K = CType(Safe_Gold_Balance_After_18K, Double) + CType(T_Weight.Text, Double)
                ElseIf CB_Stock_Type.Text = "14K" Then
                    Safe_Gold_Balance_After_14K = CType(Safe_Gold_Balance_After_14K, Double) + CType(T_Weight.Text, Double)
                ElseIf CB_Stock_Type.Text = "21K" Then
                    Safe_Gold_Balance_After_21K = CType(Safe_Gold_Balance_After_21K, Double) + CType(T_Weight.Text, Double)
                ElseIf CB_Stock_Type.Text = "22K" Then
                    Safe_Gold_Balance_After_22K = CType(Safe_Gold_Balance_After_22K, Double) + CType(T_Weight.Text, Double)
                ElseIf CB_Stock_Type.Text = "24K" Then
                    Safe_Gold_Balance_After_24K = CType(Safe_Gold_Balance_After_24K, Double) + CType(T_Weight.Text, Double)
                End If


                ' Each purchase adds a full new funds row rather than editing one, so the newest
                ' row always holds the current balances.
                sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,
                    Safe_Gold_22K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,
                   @Safe_Gold_14K,@Safe_Gold_24K,
                   @Safe_Gold_22K,@Safe_Gold_995,
                   @Cashier_Usd,@Safe_Cheques,
                   @Cashier_Cheques,@Last_Modified,
                   @Modified_By)"
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_Balance)
                cmd.Parameters.AddWithValue("@Safe_Secondary", Safe_Secondary)
                cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_Balance_After_18K)
                cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_Balance_After_21K)
                cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_Balance_After_14K)
                cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_Balance_After_24K)
                cmd.Parameters.AddWithValue("@Safe_Gold_22K", Safe_Gold_Balance_After_22K)
                cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_Balance_995)
                cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Balance_USD)
                cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_Balance)
                cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Balance_Cheques)
                cmd.Parameters.AddWithValue("@Last_Modified", Sql_Text(Entry_Date))
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                cmd.ExecuteNonQuery()

                'Update Fund Statement
                'Credit Safe
                Dim Fund_Debit As String = T_Weight.Text
                Dim Fund_Before As String = ""
                Dim Fund_After As String = ""
                Dim Fund_Account As String = ""
                If CB_Stock_Type.Text = "" Then
                    Fund_Debit = T_Gold_Amount.Text
                    Fund_Before = Safe_Gold_Balance_995_Before
                    Fund_After = Safe_Gold_Balance_995
                    If Frm_Main.Main_Gold_Fund_Type <> "" Then
                        Fund_Account = "GOLD " & Frm_Main.Main_Gold_Fund_Type
                    Else
                        Fund_Account = "GOLD 995"
                    End If

                ElseIf CB_Stock_Type.Text = "18K" Then
                    Fund_Before = Safe_Gold_Balance_After_18K_Before
                    Fund_After = Safe_Gold_Balance_After_18K
                    Fund_Account = "GOLD 18K"
                ElseIf CB_Stock_Type.Text = "21K" Then
                    Fund_Before = Safe_Gold_Balance_21K_Before
                    Fund_After = Safe_Gold_Balance_After_21K
                    Fund_Account = "GOLD 21K"
                ElseIf CB_Stock_Type.Text = "22K" Then
                    Fund_Before = Safe_Gold_Balance_22K_Before
                    Fund_After = Safe_Gold_Balance_After_22K
                    Fund_Account = "GOLD 22K"
                ElseIf CB_Stock_Type.Text = "24K" Then
                    Fund_Before = Safe_Gold_Balance_24K_Before
                    Fund_After = Safe_Gold_Balance_After_24K
                    Fund_Account = "GOLD 24K"
                ElseIf CB_Stock_Type.Text = "14K" Then
                    Fund_Before = Safe_Gold_Balance_14K_Before
                    Fund_After = Safe_Gold_Balance_After_14K
                    Fund_Account = "GOLD 14K"
                End If

                ' An unmatched stock type such as "OUNCE" still writes the unchanged funds row but
                ' no fund statement line.
                If Fund_Account <> "" Then
                    sql = " Insert Into Fund_Statement (Employee,Name,  Entry_date,Debit,Credit,balance_before,balance_after,
                Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,@Debit,'0',
                          @Balance_Before,@Balance_After,'Safe',
                          'Supp Purchase',@Account,'Funds Settlment','1')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Transaction = transaction
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Name", T_Name.Text)
                    cmd.Parameters.AddWithValue("@Entry_Date", Sql_Text(Entry_Date))
                    cmd.Parameters.AddWithValue("@Debit", Fund_Debit)
                    cmd.Parameters.AddWithValue("@Balance_Before", Fund_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", Fund_After)
                    cmd.Parameters.AddWithValue("@Account", Fund_Account)
                    cmd.ExecuteNonQuery()
                End If

            End If


            transaction.Commit()
            ' Set only after commit, so a rolled-back save is still cleaned up when the form
            ' closes.
            save = 1
        Catch ex As Exception
            ' Any exception in any step, including a text-to-number conversion, undoes every
            ' statement in the transaction. Values already written to T_E_ID and T_Balance_After
            ' stay on the form.
            If Not transaction Is Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")

        Finally
            ' The connection is closed on both paths, because later steps such as printing and the
            ' payment lookup open it themselves.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If


        End Try


    End Sub

    ''' <summary>
    ''' The purchase number is assigned by the save, so typing in its box is blocked.
    ''' </summary>
    Private Sub T_E_ID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_E_ID.KeyPress
        e.Handled = True
    End Sub
    Private Sub T_Total_Price_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub T_Description_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True

        Else

            e.Handled = False
        End If
    End Sub


    ''' <summary>
    ''' Same numeric filter as the amount boxes: digits, backspace, one decimal point, and a leading
    ''' minus only when the box is empty.
    ''' </summary>
    Private Sub T_Gold_Amount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Gold_Amount.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If Asc(e.KeyChar) = 45 Then
                If T_Gold_Amount.Text = "" Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            End If
            If e.KeyChar = "." Then
                If T_Gold_Amount.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Saves, optionally opens the supplier payment form, then closes without printing.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Save.Click
        SAVE_PMT()
        If Transaction_Failed = "0" Then
            If C_ID <> "" And C_ID <> "0" And Frm_Main.Link_Supplier_Client = "1" Then
            Else
                If CB_Settle_Payment.Checked = True Then
                    Frm_Accounts_Supplier_Payment.T_S_ID.Text = T_S_ID.Text
                    sql = " select id as [SUPPLIER ID],Name,account_balance,Account_Balance_Gold,
                MOF,Phone,mobile,email,address,Active_Date,Default_Currency 
                from Suppliers where ID=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", T_S_ID.Text)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable

                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    con.Close()
                    DG_Temp.DataSource = dt


                    'Open Form Supplier Payment and Supply All Fields
                    Frm_Accounts_Supplier_Payment.T_NAME.Text = T_Name.Text
                    Frm_Accounts_Supplier_Payment.T_S_ID.Text = DG_Temp.Item(0, 0).Value.ToString
                    Frm_Accounts_Supplier_Payment.T_Account_USD.Text = DG_Temp.Item(2, 0).Value.ToString
                    Frm_Accounts_Supplier_Payment.T_Account_Gold.Text = DG_Temp.Item(3, 0).Value.ToString
                    Frm_Accounts_Supplier_Payment.MOF = DG_Temp.Item(4, 0).Value.ToString
                    Frm_Accounts_Supplier_Payment.Mobile = DG_Temp.Item(6, 0).Value.ToString
                    Frm_Accounts_Supplier_Payment.Address = DG_Temp.Item(8, 0).Value.ToString
                    Frm_Accounts_Supplier_Payment.Default_Currency = DG_Temp.Item("Default_Currency", 0).Value.ToString.Trim
                    Frm_Accounts_Supplier_Payment.RECEIVER = "NEW"
                    Frm_Accounts_Supplier_Payment.Show()
                End If
            End If
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closes without saving; the closing handler still runs its cleanup while save is 0.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()

    End Sub

    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        ' The lookup form is told which screen opened it by this tag.
        Frm_LookUp.Receiver = "Supplier Expense"
        Frm_LookUp.Show()

    End Sub


    ''' <summary>
    ''' Fills the print table with this one purchase and opens the print form. Each command opens
    ''' and closes con outside any transaction. The table is emptied first, so only this purchase is
    ''' printed.
    ''' </summary>
    Sub Print_Purchase()
        sql = " delete Z_Expenses"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = "insert into Z_Expenses (E_ID, Date,Amount,Gold_Amount,Remarks,Total,Total_Grams,Supplier) values (@E_ID,@Date,@Amount,@Gold_Amount,@Remarks,@Total,@Total_Grams,@Supplier)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@E_ID", T_E_ID.Text)
        cmd.Parameters.AddWithValue("@Date", DTP_Expense_Date.Text)
        cmd.Parameters.AddWithValue("@Amount", CStr(Expense_Amount))
        cmd.Parameters.AddWithValue("@Gold_Amount", T_Gold_Amount.Text)
        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
        ' The printed totals are the balances after this purchase, as computed by the last
        ' SAVE_PMT.
        cmd.Parameters.AddWithValue("@Total", T_Balance_After.Text)
        cmd.Parameters.AddWithValue("@Total_Grams", Sql_Text(Balance_After_Gold))
        cmd.Parameters.AddWithValue("@Supplier", T_Name.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Print_Supplier_Purchase.Show()


    End Sub

    ''' <summary>
    ''' Filters typed weight keys only; weights written by the scale set Text directly and do not
    ''' raise KeyPress.
    ''' </summary>
    Private Sub T_Weight_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Weight.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If Asc(e.KeyChar) = 45 Then
                If T_Weight.Text = "" Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            End If
            If e.KeyChar = "." Then
                If T_Weight.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Repeats the selection handler for typed text; choosing from the list raises both, so the
    ''' recompute runs twice with the same result.
    ''' </summary>
    Private Sub CB_Stock_Type_TextChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type.TextChanged
        If CB_Stock_Type.Text = "OUNCE" Then
            L_Weight.Text = "OUNCE QTY"
            L_Ounce_Price.Visible = True
            T_OUNCE_PRICE.Visible = True
        Else
            L_Weight.Text = "WEIGHT IN GRAM"
            L_Ounce_Price.Visible = False
            T_OUNCE_PRICE.Visible = False
        End If
        T_Weight_TextChanged(Nothing, Nothing)

    End Sub
End Class
