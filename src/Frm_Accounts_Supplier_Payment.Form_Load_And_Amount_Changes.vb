' Prepares a supplier payment form: on load it applies language and layout, builds the connection
' from the first app setting, and shows, hides or locks currency, gold, payment-source, warehouse
' and approval controls from Frm_Main settings and the form's Type, RECEIVER and Default_Currency
' values. Choosing a warehouse reads its default rate and currency label from Setup_warehouses and
' switches the form between that rate and the main form's buy rate. The shared save flag ties load
' to closing: load clears it, a PRINT load sets it, and closing is refused while it is not 1.
Imports System.Configuration
Imports System.Data.SqlClient

Partial Public Class Frm_Accounts_Supplier_Payment
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Accounts_Supplier_Payment_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' And evaluates both sides, so closing goes ahead when save is 1 or the grid holds exactly
        ' one row.
        If save <> 1 And DG_PMT.RowCount <> 1 Then
            LocalizedMsgBox("You need to save before closing", vbInformation, "")
            e.Cancel = True
            Exit Sub
        End If
    End Sub

    Private Sub Frm_Accounts_Supplier_Payment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        ' Starts unsaved so the closing check applies; a PRINT load sets it to 1 below.
        save = 0
        con = New SqlConnection
        ' Get(0) takes the first appSettings entry by position, so the connection string must stay
        ' first in the config file.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        T_Exchange_Rate.Text = Frm_Main.LBP_RATE_Buy

        If Frm_Main.Override_Exchange_Rate = "1" Then
            L_Exchange_Rate.Visible = True
            T_Exchange_Rate.Visible = True
        End If
        ' Runs after the override check, so with the feature off the rate fields stay hidden even
        ' when Override_Exchange_Rate is "1".
        If Frm_Main.Secondary_Currency_Feature <> "1" Then
            L_Exchange_Rate.Visible = False
            T_Exchange_Rate.Visible = False
            L_Secondary_Currency.Visible = False
            T_Amount_LBP.Visible = False
        End If


        ' Paying in the secondary currency limits the source to the safe and locks the
        ' main-currency amount.
        If Default_Currency = "Secondary" Then
            T_AMOUNT_usd.Enabled = False
            RB_Safe.Checked = True
            RB_Cashier.Enabled = False
            RB_Cheque.Enabled = False
            RB_Bank_Account.Enabled = False
            RB_Gold_Cheque.Enabled = False
        End If

        L_Secondary_Currency.Text = Frm_Main.Secondary_Currency_Label

        L_Main_Currency.Text = Frm_Main.Main_Currency_Label

        If Type = "Expense" Then
            P_Gold.Visible = False
            RB_Gold.Visible = False
            RB_Gold_Cash.Visible = False
            RB_Gold_Cheque.Visible = False
            L_Balance_Gold.Visible = False
            T_Account_Gold.Visible = False
            T_Total_Gold.Visible = False
            L_T_Gold.Visible = False
        End If

        L_Balance_Gold.Text = "ACCOUNT " & Frm_Main.Main_Gold_Fund_Type & " BALANCE"

        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.USD))

        load_drop_down_lists()

        ' Without funds or the accounts menu, the source is fixed to the cashier and the account
        ' balances are hidden.
        If Frm_Main.Rep_Funds <> "OFF" Or Frm_Main.ACCT_Accounts_Menu = "ON" Then
            GB_Payment_Source.Enabled = True
        Else

            GB_Payment_Source.Enabled = False
            RB_Cashier.Checked = True
            L_Balance_Gold.Visible = False
            T_Account_USD.Visible = False
            T_Account_Gold.Visible = False
            L_Balance_USD.Visible = False
        End If

        If RECEIVER = "NEW" Then
            Entry_Date = Now
            ' Keeps the balances as load_drop_down_lists left them in the text boxes.
            Balance_Before = T_Account_USD.Text
            Balance_Before_Gold = T_Account_Gold.Text
        ElseIf RECEIVER = "PRINT" Then
            ' A reprint prints the voucher's date, which its look-up put in DTP_Entry_Date.
            Entry_Date = DTP_Entry_Date.Text
            ' A reprint counts as saved and locks adding and the grid, so it can close without the
            ' save prompt.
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

        ' Binding the DataSource can raise SelectedIndexChanged before DisplayMember is set;
        ' setting Text then selects the default warehouse and triggers its rate look-up.
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = (Frm_Main.ds_User_Warehouses)
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        If Frm_Main.RV_PV_Approval = "1" And Frm_Main.User_Profile <> "Admin" Then
            P_Manager.Visible = True
            B_Save_Close.Enabled = False
        Else
            P_Manager.Visible = False
            B_Save_Close.Enabled = True
        End If
        ' Simplified screens hide the manager panel even when approval is on, while B_Save_Close
        ' keeps the state chosen just above.
        If Frm_Main.Simplify_Cash_RV_PV_Screens.Trim() = "1" Then
            P_Bank_Account.Visible = False
            GB_Payment_Source.Visible = False
            RB_Cashier.Checked = True
            P_Barcode.Visible = False
            P_Manager.Visible = False

        End If

        If Frm_Main.Print_Payment_Voucher = "1" Then
            CB_Print_Receipt.Checked = True
        Else
            CB_Print_Receipt.Checked = False
        End If

        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

    End Sub


    Private Sub T_AMOUNT_usd_TextChanged(sender As Object, e As EventArgs) Handles T_AMOUNT_usd.TextChanged

    End Sub

    Private Sub T_Amount_Gold_TextChanged(sender As Object, e As EventArgs) Handles T_Amount_Gold.TextChanged


    End Sub


    Private Sub CB_Warehouse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse.SelectedIndexChanged

        ' Skips the look-up while binding is still in progress and DisplayMember is empty.
        If CB_Warehouse.DisplayMember <> "" Then


            ' Delete_Flag='0' leaves deleted warehouses out of the match.
            sql = " Select Default_Rate,Currency_Label 
        FROM Setup_warehouses Where Delete_Flag='0' and Warehouse=@Warehouse  "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()

            ' Finally closes the connection even if the query or Fill throws.
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try


            ' Needs a matching row; a warehouse name with no live row makes Rows(0) throw.
            Default_Rate = dt.Rows(0).Item("Default_Rate").ToString
            Currency_Label = dt.Rows(0).Item("Currency_Label").ToString
            ' A rate other than 1, for example 1500, becomes the exchange rate with the
            ' warehouse's label and locks the main amount; a rate of 1 restores Frm_Main's label
            ' and buy rate.
            If Default_Rate <> 1 Then
                T_Exchange_Rate.Text = Default_Rate
                L_Secondary_Currency.Text = Currency_Label

                L_Main_Currency.Enabled = False
                T_AMOUNT_usd.Enabled = False
            Else
                L_Secondary_Currency.Text = Frm_Main.Secondary_Currency_Label
                T_Exchange_Rate.Text = Frm_Main.LBP_RATE_Buy
                L_Main_Currency.Enabled = True
                ' Re-enables the main amount only when the secondary-currency lock from load does
                ' not apply.
                T_AMOUNT_usd.Enabled = (Default_Currency <> "Secondary")
            End If
        End If

    End Sub

End Class
