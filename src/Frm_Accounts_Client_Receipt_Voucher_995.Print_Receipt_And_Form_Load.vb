' Runs a client receipt voucher form that takes cash, cheque, card and gold payments. On load it
' sets up currency, warehouse, print and SMS options from Frm_Main settings, reads the client's
' gold balance and fills the bank and card lists. It then either starts a new entry or reloads a
' saved receipt read-only. The payments grid DG_PMT is the shared state: load_grid fills it from
' Client_Payment_Details and recomputes the totals, and Print_Receipt copies the same rows into
' the Z_Receipt staging tables, keyed by Frm_Main.Counter, for the receipt report. Every database
' call opens and closes the one connection con, which Load builds before any query runs.
Imports System.Data.SqlClient

Imports System.Drawing.Drawing2D

Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class Frm_Accounts_Client_Receipt_Voucher_995
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the current receipt into the staging tables and then prints it on the cashier
    ''' printer, opens an A4 form, or does both. Nothing happens unless at least one of the two
    ''' print boxes is ticked.
    ''' </summary>
    Sub Print_Receipt()

        If CB_Print.Checked = "True" Or CB_Print_A4.Checked Then


            ' The header and detail staging rows for this Counter are cleared first. Without this,
            ' the report join on Counter would mix in lines from an earlier receipt printed under
            ' the same Counter.
            sql = " Delete Z_Receipt_Manager where Counter =@Counter "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = " Delete Z_Receipt_Details_Manager where Counter =@Counter "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            'Pick For Save Manager
            Dim Pick_Save As String = T_Receipt_Number.Text
            'To be included when print option selected
            T_Total.Text = CDbl(T_Total.Text) + CDbl(T_Total_Cheques.Text)
            ' The amount in words is that of the whole amount, cheques included.
            Dim Current As New ToWord(Convert.ToDecimal(T_Total.Text), currencies(0))
            ' Invoice_txt is built from T_Total after the cheque total has been added to it. For
            ' example, a cash total of 120 and cheques of 50 make T_Total read 170, so the amount
            ' in words is for 170 and Total_USD is stored as 170.
            Invoice_txt = Current.ConvertToEnglish()

            sql = "Insert into Z_Receipt_Manager ( Remarks,Counter,Entry_Date, Value_Date, RV_id, Total_USD,Total_Gold, C_ID, Name, Invoice_txt, Phone,Address, Balance_USD, Balance_Gold,Employee) values  (@Remarks,@Counter,@Entry_Date,@Value_Date,@RV_id,@Total_USD,@Total_Gold,@C_ID,@Name,@Invoice_txt,@Phone,@Address,@Balance_USD,@Balance_Gold,@Employee)"

            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Value_Date", DTP_Entry_Date.Text)
            cmd.Parameters.AddWithValue("@RV_id", Pick_Save)
            cmd.Parameters.AddWithValue("@Total_USD", T_Total.Text)
            cmd.Parameters.AddWithValue("@Total_Gold", T_Total_Gold.Text)
            cmd.Parameters.AddWithValue("@C_ID", T_C_ID.Text)
            ' Single quotes in the client name are replaced with spaces before the name is stored.
            cmd.Parameters.AddWithValue("@Name", Replace(T_Client_NAME.Text, "'", " "))
            cmd.Parameters.AddWithValue("@Invoice_txt", If(Invoice_txt, ""))
            cmd.Parameters.AddWithValue("@Phone", If(Mobile, ""))
            cmd.Parameters.AddWithValue("@Address", If(Address, ""))
            cmd.Parameters.AddWithValue("@Balance_USD", T_Account_USD.Text)
            cmd.Parameters.AddWithValue("@Balance_Gold", T_Account_995.Text)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' Stops one row short of the grid's end, so the last row is left out. This matches
            ' load_grid, which reads the grid the same way. Cells are read by index (2 to 11) and
            ' Card_Type is read by name; a cell whose Value is Nothing would make ToString throw.
            For i As Int16 = 0 To DG_PMT.Rows.Count - 2 Step 1
                sql = "insert into Z_Receipt_DETAILS_Manager (Counter, Amount_USD, Amount_LBP,Amount_Gold, Rate, Total_Amount, Payment_Type, Bank, Cheque_Number, Cash_Date,Account,Credit_Card_Type) values (@Counter,@Amount_USD,@Amount_LBP,@Amount_Gold,@Rate,@Total_Amount,@Payment_Type,@Bank,@Cheque_Number,@Cash_Date,@Account,@Credit_Card_Type)"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
                cmd.Parameters.AddWithValue("@Amount_USD", DG_PMT.Item(2, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Amount_LBP", DG_PMT.Item(3, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Amount_Gold", DG_PMT.Item(4, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Rate", DG_PMT.Item(5, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Total_Amount", DG_PMT.Item(6, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Payment_Type", DG_PMT.Item(7, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Bank", DG_PMT.Item(8, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Cheque_Number", DG_PMT.Item(9, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Cash_Date", DG_PMT.Item(10, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Account", DG_PMT.Item(11, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Credit_Card_Type", DG_PMT.Item("Card_Type", i).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Next
            ' Any error from direct printing is swallowed, so the A4 step below still runs when
            ' the cashier printer fails.
            Try


                If CB_Print.Checked = "True" Then
                    ' The setting is compared after trimming. Both branches send the same query,
                    ' report and printer.
                    If Frm_Main.Client_Vouchers_Extra_Copy.Trim() = "1" Then
                        For i As Integer = 1 To 1
                            ' The query joins header and details on the same Counter that was used
                            ' for the inserts above, so the report sees only the rows just
                            ' written.
                            Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Receipt_Manager Z ,Z_Receipt_Details_Manager ZZ,
            Display    Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter='" & Frm_Main.Counter & "' ", "PV_Cashier_DT", "CR_RV_Manager_DS_995.rpt", Frm_Main.Printer_Cashier)
                        Next

                    Else
                        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Receipt_Manager Z ,Z_Receipt_Details_Manager ZZ,
            Display    Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter='" & Frm_Main.Counter & "' ", "PV_Cashier_DT", "CR_RV_Manager_DS_995.rpt", Frm_Main.Printer_Cashier)
                    End If
                End If

            Catch
            End Try

            If CB_Print_A4.Checked = "True" Then
                ' The A4 output goes to one of two forms depending on the Dynamic_Print_Layouts
                ' setting. Only the dynamic form is given receiver "995". Both forms get the
                ' client's Email.
                If Frm_Main.Dynamic_Print_Layouts = "1" Then
                    Frm_Print_RV_A4_Dynamic.receiver = "995"
                    Frm_Print_RV_A4_Dynamic.Email = Email
                    Frm_Print_RV_A4_Dynamic.Show()
                Else

                    Frm_Print_RV_A4.Email = Email
                    Frm_Print_RV_A4.Show()
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Sends SMS_Body to the client's second mobile number, read from the clients table by T_C_ID.
    ''' Every failure is swallowed silently, including a missing client row or a null Mobile2.
    ''' </summary>
    Sub Send_Secondary_SMS()

        Try

            sql = "Select Mobile2 from clients where id=@id"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@id", T_C_ID.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dtb As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtb)
            con.Close()
            Mobile2 = dtb.Rows(0).ItemArray(0)

            ' Normalises an 8-character local number to the 961 prefix. "03123456" loses its
            ' leading 0 and becomes "9613123456". "71123456" becomes "96171123456". Any other
            ' length leaves without sending.
            If Mobile2.StartsWith("03") And Mobile2.Length = 8 Then
                Mobile2 = "961" & Mobile2.Substring(1, 7)
            ElseIf Mobile2.Length = 8 Then
                Mobile2 = "961" & Mobile2
            Else
                Exit Sub
            End If


            ' The send routine is chosen from the format of Mobile, not Mobile2. If Mobile neither
            ' starts with 961 nor is longer than 8 characters, nothing is sent. The result string
            ' is not used.
            If Mobile.StartsWith("961") Then
                Dim Test As String = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile2, SMS_Body, Frm_Main.Sender_ID)
            ElseIf Mobile.Length > 8 Then
                Dim Test As String = Cls_Send_SMS_Broadnet.FnSendSMSType_International(Bulk_ID, Mobile2, SMS_Body, Frm_Main.Sender_ID)
            End If

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Blocks closing while the grid holds entries and save is not 1. A grid with exactly one row
    ''' counts as empty. PRINT mode sets save to 1, so a reloaded receipt can always be closed.
    ''' </summary>
    Private Sub Frm_Client_Payment_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If save <> 1 And DG_PMT.RowCount <> 1 Then
            Cls_Other_Functions.LocalizedMsgBox("You need to save before closing", vbInformation, "")
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' The order matters. Language and layout are applied first, and con is built before the first
    ''' query. The lists and payment panels are loaded before the print and SMS defaults, and all of
    ''' these come before the automatic add-and-save for CASH_Receiver. The approval panel is set
    ''' last.
    ''' </summary>
    Private Sub Frm_Client_Payment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        save = 0

        con = New SqlConnection()
        ' The connection string is the first entry in appSettings.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        T_Exchange_Rate.Text = Frm_Main.LBP_RATE_SELL

        ' The exchange-rate box is shown when the override setting is on. The secondary-currency
        ' check below can hide it again, and that check runs later.
        If Frm_Main.Override_Exchange_Rate = "1" Then
            L_Exchange_Rate.Visible = True
            T_Exchange_Rate.Visible = True
        End If

        If Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim() = "" Then
            P_Gold2.Visible = False
        End If

        ' The secondary-currency controls are hidden when the feature is off, or for one named
        ' business, whatever that business's setting says.
        If Frm_Main.Secondary_Currency_Feature <> "1" Or Frm_Main.Business_Name = "Sample Jewelry House" Then
            L_Exchange_Rate.Visible = False
            T_Exchange_Rate.Visible = False
            L_Secondary_Currency.Visible = False
            T_Amount_LBP.Visible = False
        End If
        L_Secondary_Currency.Text = Frm_Main.Secondary_Currency_Label
        L_Main_Currency.Text = Frm_Main.Main_Currency_Label
        L_Gold_Amount.Text = "GOLD AMOUNT " & Frm_Main.Main_Gold_Fund_Type & " (G)"
        L_995.Text = "ACCOUNT " & Frm_Main.Main_Gold_Fund_Type & " BALANCE"


        ' Adds a USD entry to currencies. Print_Receipt uses currencies(0) when it converts the
        ' total to words.
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.USD))
        ' Reads the client's gold balance into T_Account_995, going through DG_TEMP. T_C_ID must
        ' already hold a client id that exists; if no row comes back, DG_TEMP(0, 0) throws and
        ' Load fails.
        sql = "Select account_balance_Gold from clients where id=@id"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@id", T_C_ID.Text)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_TEMP.DataSource = dt
        T_Account_995.Text = DG_TEMP(0, 0).Value.ToString()
        Call load_drop_down_lists()
        Call RB_LOAD()

        If Frm_Main.Print_RV_A4.Trim() = "1" Then
            CB_Print_A4.Checked = True
        Else
            CB_Print_A4.Checked = False
        End If

        ' A NEW entry records Entry_Date and the balances before payment. load_grid later uses
        ' Entry_Date together with Counter to find this session's rows. PRINT mode locks the grid
        ' and the add button and loads the saved receipt by T_Receipt_Number.
        If RECEIVER = "NEW" Then
            Entry_Date = Now()
            Balance_Before = T_Account_USD.Text
            Balance_Before_Gold = T_Account_995.Text

        ElseIf RECEIVER = "PRINT" Then

            save = 1
            B_Add.Enabled = False
            DG_PMT.Enabled = False
            load_grid()

        End If
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        ' Items are cleared before the DataSource is bound. The default warehouse is then chosen
        ' by its display text.
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        Dim Test3 As String = Frm_Main.Send_SMS_RV_Auto
        If Frm_Main.Send_SMS_RV_Auto.Trim() = "1" Then
            CB_Send_SMS.Checked = True
        Else
            CB_Send_SMS.Checked = False
        End If

        If Frm_Main.Print_Receipt_Voucher.Trim() = "1" Then
            CB_Print.Checked = True
        Else
            CB_Print.Checked = False
        End If

        ' Sets the payment-type radio button and then calls B_Add1_Click and B_Saveandprint_Click
        ' directly with no sender. Because the print, SMS and list settings were applied just
        ' above, they are already in place when these handlers run.
        If CASH_Receiver = "True" Then
            If CASH_Receiver_Type = "CASH" Then
                RB_Cash.Checked = True
                Call B_Add1_Click(Nothing, Nothing)
                Call B_Saveandprint_Click(Nothing, Nothing)
            ElseIf CASH_Receiver_Type = "VISA" Or CASH_Receiver_Type = "SHOPIFY" Then
                RB_Credit_Card.Checked = True
                If CASH_Receiver_Type = "SHOPIFY" Then
                    CB_Card_Type.Text = Shopify_Payment_Type
                Else
                    ' For VISA, a blank card type falls back to the first list item. The list must
                    ' be non-empty at this point, or Items(0) throws.
                    If CB_Card_Type.Text = "" Then CB_Card_Type.Text = CB_Card_Type.Items(0)
                End If
                Call B_Add1_Click(Nothing, Nothing)
                Call B_Saveandprint_Click(Nothing, Nothing)
            End If

        End If

        ' When approval is required, users whose profile is not Admin get the manager panel and
        ' cannot use Save & Close.
        If Frm_Main.RV_PV_Approval = "1" And Frm_Main.User_Profile <> "Admin" Then
            P_Manager.Visible = True
            B_Save_Close.Enabled = False
        Else
            P_Manager.Visible = False
            B_Save_Close.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Fills CB_Bank from Setup_Bank and CB_Card_Type from Setup_Cards_Type, where only rows with
    ''' delete_flag 0 are used, in ascending order. DG_Drop is reused as the holding grid for both
    ''' queries. Each loop leaves out the grid's last row. Any error leaves a list partly filled or
    ''' empty without any message.
    ''' </summary>
    Sub load_drop_down_lists()

        Try


            CB_Bank.Items.Clear()
            sql = " select Bank FROM Setup_Bank "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dtb As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtb)
            con.Close()
            DG_Drop.DataSource = dtb


            Try
                For i As Integer = 0 To DG_Drop.Rows.Count - 2 Step 1
                    CB_Bank.Items.Add(DG_Drop.Item(0, i).Value.ToString())
                Next
            Catch
            End Try

            CB_Card_Type.Items.Clear()
            sql = " select Card_Type FROM Setup_Cards_Type where delete_flag='0' order by card_Type asc "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dtb2 As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtb2)
            con.Close()
            DG_Drop.DataSource = dtb2

            Try
                For i As Integer = 0 To DG_Drop.Rows.Count - 2 Step 1
                    CB_Card_Type.Items.Add(DG_Drop.Item(0, i).Value.ToString())
                Next
            Catch
            End Try
        Catch
        End Try

    End Sub
    Private Sub RB_Cash_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Cash.CheckedChanged
        RB_LOAD()
    End Sub
    Private Sub RB_Cheque_CheckedChanged_1(sender As Object, e As EventArgs) Handles RB_Cheque.CheckedChanged
        RB_LOAD()

    End Sub
    Private Sub RB_Credit_Card_CheckedChanged_1(sender As Object, e As EventArgs) Handles RB_Credit_Card.CheckedChanged
        RB_LOAD()
    End Sub
    ''' <summary>
    ''' Sets Type to the chosen payment kind and shows the matching panels. The strings CASH,
    ''' CHEQUE, Gold-Cash and Cash-Gold are the same Payment_Type values that load_grid tests. If no
    ''' radio button is checked, nothing changes.
    ''' </summary>
    Sub RB_LOAD()
        If RB_Cash.Checked = True Then
            P1.Visible = True
            P_Cheque.Visible = False
            P_Credit_Cards.Visible = False
            P_Card_Ending.Visible = False
            Type = "CASH"
            P_Gold.Visible = False
            P_Gold2.Visible = False

        ElseIf RB_Credit_Card.Checked Then

            Type = "CREDIT CARD"
            P1.Visible = True
            P_Cheque.Visible = False
            P_Credit_Cards.Visible = True
            P_Card_Ending.Visible = True
            P_Gold.Visible = False
            P_Gold2.Visible = False

        ElseIf RB_Cheque.Checked Then

            Type = "CHEQUE"
            P1.Visible = True
            P_Cheque.Visible = True
            P_Credit_Cards.Visible = False
            P_Card_Ending.Visible = False
            P_Gold.Visible = False
            P_Gold2.Visible = False

        ElseIf RB_Gold_995.Checked Then

            Type = "GOLD"
            P_Credit_Cards.Visible = False
            P_Card_Ending.Visible = False
            P_Cheque.Visible = False
            P1.Visible = False
            ' Pure gold payments and Cash-Gold payments clear the currency amount boxes. Gold-Cash
            ' keeps them, because it takes both gold and money.
            T_Amount_LBP.Clear()
            T_AMOUNT_usd.Clear()
            P_Gold.Visible = True
            ' P_Gold2 is shown only when a purity downlift value is set. Load hides it on the same
            ' condition.
            If Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim() = "" Then
                P_Gold2.Visible = False
            Else
                P_Gold2.Visible = True
            End If
        ElseIf RB_Gold_Cash.Checked Then

            Type = "Gold-Cash"  'Gold then cash
            P1.Visible = True
            P_Cheque.Visible = False
            P_Gold.Visible = True
            If Frm_Main.Client_RV_995_Purity_Downlift_Value.Trim() = "" Then
                P_Gold2.Visible = False
            Else
                P_Gold2.Visible = True
            End If
        ElseIf RB_Money_Gold.Checked Then

            Type = "Cash-Gold"  'NEW LOGIC cash then Gold
            T_Amount_LBP.Clear()
            T_AMOUNT_usd.Clear()
            P1.Visible = True
            P_Cheque.Visible = False
            P_Gold.Visible = True
            P_Gold2.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Clears the amount, cheque, card and gold inputs. Type and the radio selection are left
    ''' unchanged.
    ''' </summary>
    Sub Clear_Boxes()

        T_AMOUNT_usd.Clear()
        T_Amount_Gold.Clear()
        T_Amount_LBP.Clear()
        T_ChequeNum.Clear()
        CB_Bank.Text = ""
        CB_Card_Type.Text = ""
        T_Card_Number.Clear()
        T_G_AMOUNT.Clear()
        T_G_AMOUNT_DEDCUTED.Clear()
        CB_Stock_Type.Text = ""


    End Sub
    ''' <summary>
    ''' Reloads DG_PMT and recomputes every total. A NEW entry matches rows on Entry_Date and
    ''' Counter. PRINT matches on Receipt_Number. Rows with delete_Flag other than 0 are left out.
    ''' All three parameters are always added, even though each query uses only some of them.
    ''' </summary>
    Sub load_grid()

        If RECEIVER = "NEW" Then
            sql = " select SP.Id,Amount_USD as [Amount " & Frm_Main.Main_Currency_Label & "],
            Amount_LBP as [Amount Secondary],Amount_Gold,Rate,Total_Amount,Payment_Type,
            Bank,Cheque_Number,CASH_DATE,A_ID,Card_Rate,Card_Type,G_Amount,Stock_Type,G_Amount_Deducted     from Client_Payment_Details SP where Sp.Entry_Date =@Entry_Date and Counter =@Counter  and delete_Flag='0'"
        ElseIf RECEIVER = "PRINT" Then
            sql = " select SP.Id,Amount_USD as [Amount " & Frm_Main.Main_Currency_Label & "] ,
        Amount_LBP as [Amount Secondary],Amount_Gold,Rate,Total_Amount,Payment_Type,Bank,Cheque_Number,
        CASH_DATE,A_ID,Card_Rate,Card_Type,G_Amount,Stock_Type,G_Amount_Deducted  from Client_Payment_Details SP where Sp.Receipt_Number =@Receipt_Number and delete_Flag='0'"

        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        cmd.Parameters.AddWithValue("@Receipt_Number", T_Receipt_Number.Text)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        DG_PMT.DataSource = dt

        With DG_PMT
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG_PMT"
            ' Cells are read at indexes one above their SELECT position: Id at 1, main amount at
            ' 2, secondary at 3, gold at 4, rate at 5, total at 6 and Payment_Type at 7.
            ' Reordering the SELECT columns or the grid's leading columns shifts every one of
            ' these reads.
            .Columns.Item(1).Visible = False  'ID
            If Frm_Main.Secondary_Currency_Feature <> "1" Then
                DG_PMT.Columns.Item(3).Visible = False  'Amount_LBP
                DG_PMT.Columns.Item(6).Visible = False  'Total_Amount
                DG_PMT.Columns.Item(5).Visible = False  'Rate
            End If
        End With
        Try
            T_Total.Text = "0"
            T_Total_Gold.Text = "0"
            T_Total_Cheques.Text = "0"
            Total_CASH_MAIN = "0"
            Total_Cash_Secondary = "0"
            Deducted_Gold = "0"
            Deducted_USD = "0"
            G_Amount_Deducted = "0"
            ' For example, take a CASH row with total 100, a CHEQUE row with total 50, and a
            ' Gold-Cash row with gold 10 and total 20. Then T_Total is 120, T_Total_Cheques is 50
            ' and T_Total_Gold is 0, because Gold-Cash gold is added and then taken away again.
            ' Deducted_Gold is 10 and Deducted_USD is 150.
            For i As Integer = 0 To DG_PMT.Rows.Count - 2 Step 1
                T_Total_Gold.Text = CDbl(T_Total_Gold.Text) + CDbl(DG_PMT.Item("Amount_Gold", i).Value.ToString())
                If DG_PMT.Item(7, i).Value.ToString() = "Gold-Cash" Then
                    T_Total_Gold.Text = CDbl(T_Total_Gold.Text) - CDbl(DG_PMT.Item("Amount_Gold", i).Value.ToString())
                End If
                If DG_PMT.Item(7, i).Value.ToString() = "CHEQUE" Then
                    T_Total_Cheques.Text = CDbl(T_Total_Cheques.Text) + CDbl(DG_PMT.Item(6, i).Value.ToString())
                ElseIf DG_PMT.Item(7, i).Value.ToString() = "Cash-Gold" Then
                Else
                    T_Total.Text = CDbl(T_Total.Text) + CDbl(DG_PMT.Item(6, i).Value.ToString())
                End If

                If DG_PMT.Item("Payment_Type", i).Value.ToString() = "CASH" Or DG_PMT.Item("Payment_Type", i).Value.ToString() = "Gold-Cash" Then
                    Total_CASH_MAIN = CDbl(Total_CASH_MAIN) + CDbl(DG_PMT.Item(2, i).Value.ToString())
                    Total_Cash_Secondary = CDbl(Total_Cash_Secondary) + CDbl(DG_PMT.Item(3, i).Value.ToString())
                End If

                If DG_PMT.Item(7, i).Value.ToString().ToUpper().Contains("GOLD") And DG_PMT.Item(7, i).Value.ToString() <> "Cash-Gold" Then
                    Deducted_Gold = CDbl(Deducted_Gold) + CDbl(DG_PMT.Item("Amount_Gold", i).Value.ToString())
                    G_Amount_Deducted = CDbl(G_Amount_Deducted) + CDbl(DG_PMT.Item("G_Amount_Deducted", i).Value.ToString())
                Else
                    Deducted_USD = CDbl(Deducted_USD) + CDbl(DG_PMT.Item(6, i).Value.ToString())
                End If
            Next

        Catch
        End Try

        If DG_PMT.Rows.Count <> 1 Then
            B_Save_Close.Visible = True
        Else
            B_Save_Close.Visible = False
        End If

        ' Remaining balances are the opening account balances minus the cash, card and cheque
        ' totals combined, and minus the gold total.
        Total_Amount = CDbl(T_Total.Text) + CDbl(T_Total_Cheques.Text)
        T_Total_Remaining.Text = CDbl(T_Account_USD.Text) - CDbl(Total_Amount)
        T_Total_Gold_Remaining.Text = CDbl(T_Account_995.Text) - CDbl(T_Total_Gold.Text)
    End Sub
    Private Sub RB_Cheque_CheckedChanged(sender As Object, e As EventArgs)
        RB_LOAD()
    End Sub
    Private Sub RB_Credit_Card_CheckedChanged(sender As Object, e As EventArgs)
        RB_LOAD()
    End Sub

End Class
