Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Shared steps of the order, finance and report tests: log in once through Frm_Login (which loads Frm_Main),
''' and read or prepare rows with parameterised SQL on the program's database.
''' </summary>
Friend Module Session
    Public ReadOnly Property Forms As Global.SyriLix.My.MyProject.MyForms
        Get
            Return Global.SyriLix.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Logs ADMIN in through Frm_Login; Frm_Main's Load then reads the configuration. Main stays hidden.</summary>
    Public Sub Login()
        ' A receipt voucher an earlier test left open would stop this test's sales ("Please Close the Client Receipt Voucher First").
        For Each f As Form In Application.OpenForms.OfType(Of Frm_Accounts_Client_Receipt_Voucher).ToList()
            f.Close()
        Next
        If Application.OpenForms.OfType(Of Frm_Main).Any() Then Return
        Using d As New Dialogs
            Dim login As Frm_Login = Forms.Frm_Login
            login.Show()
            Dialogs.Pump(300)
            login.T_USER.Text = "ADMIN"
            login.t_password.Text = "admin"
            login.B_OK.PerformClick()
            Dialogs.Pump(1500)
            Forms.Frm_Main.Hide()
            login.Hide()
        End Using
    End Sub

    Public Function Table(sql As String, ParamArray values() As Object) As DataTable
        Using con As New SqlConnection(ConfigurationManager.AppSettings.Get(0)), cmd As New SqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Dim dt As New DataTable
            Using adp As New SqlDataAdapter(cmd)
                adp.Fill(dt)
            End Using
            Return dt
        End Using
    End Function

    Public Function Scalar(sql As String, ParamArray values() As Object) As Object
        Dim dt As DataTable = Table(sql, values)
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0))
    End Function

    ''' <summary>A client of its own for one test (unique name), with the given account balance.</summary>
    Public Function NewClient(name As String, balance As String) As String
        Return Scalar("insert into Clients (Name, Account_Balance, Account_Balance_Gold, Mobile, Delete_Flag, Warehouse) values (@p0, @p1, '0', '70000000', '0', 'MAIN'); select scope_identity()", name, balance).ToString
    End Function

    ''' <summary>Raises the button's Click as a user's click would (also when its page is not the one shown).</summary>
    Public Sub Click(button As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(button, {EventArgs.Empty})
        Dialogs.Pump()
    End Sub

    ''' <summary>Purchase From Supplier as its menu opens it, with the supplier picked in the look-up it opens.</summary>
    Public Function NewPurchase(supplier As String) As Frm_Operations_Purchase_From_Supplier
        Dim po As Frm_Operations_Purchase_From_Supplier = Forms.Frm_Operations_Purchase_From_Supplier
        po.Receiver = "NEW"
        po.Show()
        Dialogs.Pump()
        PickInLookUp(supplier)
        Return po
    End Function

    Public Function Unique(prefix As String) As String
        Return prefix & " " & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper
    End Function
End Module

''' <summary>Vouchers, statements, purchases, expenses, adjustments, funds and payroll.</summary>
<Collection("Program")>
Public Class FinanceTests

    ''' <summary>
    ''' A cash receipt voucher saved and printed A4 lowers the client's balance,
    ''' takes its number from SCOPE_IDENTITY, writes the amount in words, and the print form shows and
    ''' exports the voucher's rows; a gift voucher with the fixed layouts opens the gift voucher's print.
    ''' </summary>
    <Fact>
    Public Sub Receipt_voucher_saves_prints_in_words_and_exports()
        Login()
        Dim name As String = Unique("RV CLIENT")
        Dim id As String = NewClient(name, "1000")
        Dim lastRef As Decimal = CDec(Scalar("select max(ID) from Client_Payment_Ref_Number"))
        Using d As New Dialogs
            Dim rv As New Frm_Accounts_Client_Receipt_Voucher With {.RECEIVER = "NEW"}
            rv.Show()
            Dialogs.Pump()
            rv.T_C_ID.Text = id
            rv.T_Client_NAME.Text = name
            rv.RB_Cash.Checked = True
            rv.T_AMOUNT_usd.Text = "250"
            rv.CB_Print_A4.Checked = True
            rv.B_Saveandprint_Click(Nothing, Nothing)
            Dialogs.Pump(500)
            Assert.Equal(750D, CDec(Scalar("select Account_Balance from Clients where ID=@p0", id)))
            Dim st As DataTable = Table("select Credit, R_ID from Client_Statement where C_ID=@p0", id)
            Assert.Equal(250D, CDec(st.Rows(0)("Credit")))
            Assert.Equal(lastRef + 1, CDec(st.Rows(0)("R_ID")))
            Assert.Contains("two hundred fifty", Scalar("select Invoice_txt from Z_Receipt_Manager where C_ID=@p0", id).ToString.ToLower)

            ' The A4 print (dynamic layout, as configured) shows the voucher's rows and exports them to PDF.
            Dim print As Frm_Print_RV_A4_Dynamic = Application.OpenForms.OfType(Of Frm_Print_RV_A4_Dynamic).Single()
            Dim grid As DataGridView = print.CrystalReportViewer1.Controls.OfType(Of DataGridView).Single()
            Assert.Equal(name, grid.Rows(0).Cells("Name").Value.ToString)
            Dim dir As String = Path.Combine(Path.GetTempPath(), "t3-rv-" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
            Forms.Frm_Main.Invoice_Directory = dir
            print.Export_RV()
            Assert.Contains(name, File.ReadAllText(Directory.GetFiles(dir, "Receipt_*.pdf").Single()))
            print.Close()
            ' A gift voucher with the fixed layouts (Dynamic Print Layouts off) opens the gift voucher's print, not the receipt's.
            Dim layouts As String = Forms.Frm_Main.Dynamic_Print_Layouts
            Forms.Frm_Main.Dynamic_Print_Layouts = "0"
            Try
                ' A new voucher lists the lines of its counter entered in the second it opened: the next second is waited for.
                Dialogs.Pump(1000)
                Dim gift As New Frm_Accounts_Client_Receipt_Voucher With {.RECEIVER = "NEW"}
                gift.Show()
                Dialogs.Pump()
                gift.T_C_ID.Text = id
                gift.T_Client_NAME.Text = name
                gift.RB_Cash.Checked = True
                gift.T_AMOUNT_usd.Text = "50"
                gift.CB_Print_A4.Checked = False
                gift.CB_Gift_Voucher.Checked = True
                gift.B_Saveandprint_Click(Nothing, Nothing)
                Dialogs.Pump(500)
            Finally
                Forms.Frm_Main.Dynamic_Print_Layouts = layouts
            End Try
            Dim giftPrint As Frm_Print_Gift_Voucher = Application.OpenForms.OfType(Of Frm_Print_Gift_Voucher).Single()
            Assert.Equal(50D, CDec(giftPrint.CrystalReportViewer1.Controls.OfType(Of DataGridView).Single().Rows(0).Cells("Total_USD").Value))
            giftPrint.Close()
            Assert.Empty(d.Shown)
        End Using
    End Sub

    ''' <summary>
    ''' An expense saved through its form posts to the expense account and is listed by the
    ''' expenses report over a date range (dates the program wrote as text); a save whose account update fails
    ''' (rate 0 gives an infinite amount in the UPDATE text) rolls back the expense row; the deleted-expense and
    ''' cheque report forms open and list.
    ''' </summary>
    <Fact>
    Public Sub Expense_saves_lists_by_date_and_rolls_back_a_failed_save()
        Login()
        Dim acc As String = Scalar("insert into Other_Accounts (Name, Account_Balance, Delete_Flag) values (@p0, '100', '0'); select scope_identity()", Unique("EXP ACC")).ToString
        Dim good As String = Unique("EXPENSE OK"), bad As String = Unique("EXPENSE BAD")
        Using d As New Dialogs
            For Each remark As String In {good, bad}
                Dim ex As Frm_Operations_Expenses_New = Forms.Frm_Operations_Expenses_New
                ex.Receiver = "NEW"
                ex.Show()
                Dialogs.Pump()
                For Each f As Form In Application.OpenForms.OfType(Of Frm_LookUp).ToList() : f.Hide() : Next
                ex.T_S_ID.Text = acc
                ex.T_Account.Text = Scalar("select Account_Balance from Other_Accounts where ID=@p0", acc).ToString
                ex.CB_Expense_Type.Text = "Payroll"
                ex.T_Remarks.Text = remark
                ex.T_AMOUNT_USD.Text = "40"
                If remark = bad Then ex.T_Exchange_Rate.Text = "0" : ex.T_AMOUNT_LBP.Text = "1000"
                Click(ex.B_Save)
                If ex.Visible Then ex.Hide()
            Next
            ' The failed entry's form and the payment voucher the saved one opened (Settle Payment) are closed.
            For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is Frm_Operations_Expenses_New OrElse TypeOf x Is Frm_Accounts_Other_Payment).ToList() : f.Close() : Next
            Assert.Equal({"Expense Item Successfully Saved", "Operation Failed."}, d.Shown.ToArray())
        End Using
        Assert.Equal(40D, CDec(Scalar("select Total from Expenses where Remarks=@p0", good)))
        Assert.Equal(0, CInt(Scalar("select count(*) from Expenses where Remarks=@p0", bad)))
        Assert.Equal(140D, CDec(Scalar("select Account_Balance from Other_Accounts where ID=@p0", acc)))

        Dim rep As New Frm_Reports_Expenses
        rep.Show()
        Dialogs.Pump()
        rep.DTP_From.Value = Today.AddDays(-1)
        rep.DTP_TO.Value = Today
        rep.B_Load_Click(Nothing, Nothing)
        Assert.Contains(rep.DG.Rows.Cast(Of DataGridViewRow), Function(r) Not r.IsNewRow AndAlso r.Cells("Remarks").Value.ToString = good)
        rep.DTP_From.Value = Today.AddDays(1)
        rep.DTP_TO.Value = Today.AddDays(2)
        rep.B_Load_Click(Nothing, Nothing)
        Assert.DoesNotContain(rep.DG.Rows.Cast(Of DataGridViewRow), Function(r) Not r.IsNewRow AndAlso r.Cells("Remarks").Value.ToString = good)
        rep.Close()

        Table("update Expenses set Delete_Flag='1', Delete_User='T3', Delete_Date=@p1 where Remarks=@p0", good, Now)
        Dim deleted As New Frm_Reports_Deleted_Expenses
        deleted.Show()
        Dialogs.Pump()
        Click(deleted.B_Search)
        Assert.Contains(deleted.DG.Rows.Cast(Of DataGridViewRow), Function(r) Not r.IsNewRow AndAlso r.Cells("Remarks").Value.ToString = good)
        deleted.Close()
        Dim cheques As New Frm_Reports_Cheques
        cheques.Show()
        Dialogs.Pump()
        Click(cheques.B_Search)
        Assert.NotNull(cheques.DG.DataSource)
        cheques.Close()
    End Sub

    ''' <summary>
    ''' Save &amp; New clears the account, so a next entry saved without picking one is refused rather than posted to the
    ''' previous account; a save with the rate box emptied fails with a message and shows the save buttons again.
    ''' </summary>
    <Fact>
    Public Sub Expense_save_and_new_clears_the_account()
        Login()
        Dim acc As String = Scalar("insert into Other_Accounts (Name, Account_Balance, Delete_Flag) values (@p0, '100', '0'); select scope_identity()", Unique("EXP NEXT")).ToString
        Dim first As String = Unique("EXPENSE FIRST"), second As String = Unique("EXPENSE SECOND")
        Using d As New Dialogs
            Dim ex As Frm_Operations_Expenses_New = Forms.Frm_Operations_Expenses_New
            ex.Receiver = "NEW"
            ex.Show()
            Dialogs.Pump()
            For Each f As Form In Application.OpenForms.OfType(Of Frm_LookUp).ToList() : f.Hide() : Next
            ex.CB_Settle_Payment.Checked = False
            ex.T_S_ID.Text = acc
            ex.CB_Expense_Type.Text = "Payroll"
            ex.T_Remarks.Text = first
            ex.T_AMOUNT_USD.Text = "40"
            Click(ex.B_Save1)
            ex.T_Remarks.Text = second
            ex.T_AMOUNT_USD.Text = "25"
            Click(ex.B_Save1)
            ex.T_S_ID.Text = acc
            ex.T_Exchange_Rate.Text = ""
            Click(ex.B_Save)
            Assert.True(ex.B_Save.Visible And ex.B_Save1.Visible)
            ex.Close()
            Assert.Equal({"Expense Item Successfully Saved", "Supplier is mandatory", "Operation Failed."}, d.Shown.ToArray())
        End Using
        Assert.Equal(140D, CDec(Scalar("select Account_Balance from Other_Accounts where ID=@p0", acc)))
        Assert.Equal(0, CInt(Scalar("select count(*) from Expenses where Remarks=@p0", second)))
    End Sub

    ''' <summary>
    ''' Setup Funds opens on its summary with the fund balances of the newest Funds row; a
    ''' transfer from the safe to the cashier saves a new Funds row and the two statement lines, and the summary
    ''' shows the new balances.
    ''' </summary>
    <Fact>
    Public Sub Setup_funds_shows_balances_and_saves_a_transfer()
        Login()
        Dim before As DataRow = Table("select top 1 Safe_Usd, Cashier_Usd from Funds order by ID desc").Rows(0)
        Dim note As String = Unique("TRANSFER")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim funds As Frm_Setup_Funds = OpenFunds()
            Assert.Equal(CDec(before("Safe_Usd")), CDec(funds.T_Safe_Usd_Balance.Text))
            Assert.Equal(CDec(before("Cashier_Usd")), CDec(funds.T_Cashier_Balance_USD.Text))
            Click(funds.Button2)
            funds.RB_Safe_Cashier_USD.Checked = True
            funds.T_Transfer_Amount.Text = "75"
            funds.T_Notes_Transfer.Text = note
            Click(funds.B_Transfer)
            Assert.Contains(d.Shown, Function(m) m.ToLower = "amount successfully transferred")
            Dim after As DataRow = Table("select top 1 Safe_Usd, Cashier_Usd from Funds order by ID desc").Rows(0)
            Assert.Equal(CDec(before("Cashier_Usd")) + 75D, CDec(after("Cashier_Usd")))
            Assert.Equal(CDec(before("Safe_Usd")) - 75D, CDec(after("Safe_Usd")))
            Assert.Equal(2, CInt(Scalar("select count(*) from Fund_Statement where Notes=@p0", note)))
            Assert.Equal(CDec(after("Cashier_Usd")), CDec(funds.T_Cashier_Balance_USD.Text))
            funds.Close()
        End Using
    End Sub

    ''' <summary>
    ''' A safe cheque adjustment (Safe Balance Adjustments, DR cheques) on a freshly opened Setup Funds saves the new
    ''' funds row and its statement line with the cheque balance before and after (the balance before was read from a
    ''' field only a transfer fills, so the line failed to save).
    ''' </summary>
    <Fact>
    Public Sub Setup_funds_safe_cheque_adjustment_records_its_statement_line()
        Login()
        Dim before As Decimal = CDec(Scalar("select top 1 Safe_Cheques from Funds order by ID desc"))
        Dim note As String = Unique("CHEQUE ADJ")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim funds As Frm_Setup_Funds = OpenFunds()
            AdjustSafe(funds, funds.RB_DR_Cheque, "10", note)
            Assert.Contains("Amount Successfully Adjusted", d.Shown)
            funds.Close()
        End Using
        Assert.Equal(before + 10D, CDec(Scalar("select top 1 Safe_Cheques from Funds order by ID desc")))
        Dim line As DataRow = Table("select Balance_Before, Balance_After from Fund_Statement where Notes=@p0", note).Rows.Cast(Of DataRow).Single()
        Assert.Equal({before, before + 10D}, {CDec(line("Balance_Before")), CDec(line("Balance_After"))})
    End Sub

    ''' <summary>
    ''' Setup Funds' Transfer From Bank To Bank moves the amount between the two picked bank accounts with a history
    ''' line each; Warehouse Funds Adjustments opens its page listing the warehouses, where Add and Deduct ask for a
    ''' warehouse first; a warehouse row clicked (its balance columns were named other than the click reads them), Add
    ''' and Deduct change its balance with a history line each; Back returns to the summary (none of these buttons was
    ''' joined to its handler). Each page shows when switched to.
    ''' </summary>
    <Fact>
    Public Sub Setup_funds_transfers_between_banks_and_opens_warehouse_funds()
        Login()
        Dim bank1 As String = Unique("BANK FROM"), bank2 As String = Unique("BANK TO")
        Dim id1 As String = Scalar("insert into Setup_Accounts (Account, Balance, Delete_Flag) values (@p0, '1000', '0'); select scope_identity()", bank1).ToString
        Dim id2 As String = Scalar("insert into Setup_Accounts (Account, Balance, Delete_Flag) values (@p0, '50', '0'); select scope_identity()", bank2).ToString
        Dim whName As String = Unique("WH FUNDS")
        Dim wh As String = Scalar("insert into Setup_Warehouses (Warehouse, Account_USD, Account_Cheques, Delete_Flag, Account_Secondary, Default_Rate, Currency_Label) values (@p0, 100, 0, '0', 0, 1, ''); select scope_identity()", whName).ToString
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim funds As Frm_Setup_Funds = OpenFunds()
            Click(funds.Button8)
            Assert.True(funds.TP_Cheques_Bank.Visible)
            Choose(funds.CB_Account, bank1)
            Choose(funds.CB_Bank2, bank2)
            funds.T_CA_Transfer_Amount.Text = "30"
            Click(funds.Button24)
            Assert.Equal({"Transfer was successful"}, d.Shown.ToArray())
            Assert.Equal(970D, CDec(Scalar("select Balance from Setup_Accounts where ID=@p0", id1)))
            Assert.Equal(80D, CDec(Scalar("select Balance from Setup_Accounts where ID=@p0", id2)))
            Assert.Equal(2, CInt(Scalar("select count(*) from Bank_History where A_ID in (@p0, @p1)", id1, id2)))
            funds.CB_Bank2.Text = Unique("NO BANK") ' no such account: the source's debit is rolled back
            Assert.ThrowsAny(Of Exception)(Sub() Click(funds.Button24))
            Assert.Equal(970D, CDec(Scalar("select Balance from Setup_Accounts where ID=@p0", id1)))
            Click(funds.Button7)
            d.Shown.Clear()
            Click(funds.B_Warehouse_Fund_Adjustment)
            Assert.Same(funds.TP_Warehouse_Funds_Adjustment, funds.TC_Funds.SelectedTab)
            Assert.True(funds.TP_Warehouse_Funds_Adjustment.Visible)
            Assert.Contains(funds.DG_WF.Rows.Cast(Of DataGridViewRow), Function(r) Not r.IsNewRow AndAlso r.Cells("Warehouse").Value.ToString = "MAIN")
            funds.T_WF_Updated_Amount.Text = "5"
            Click(funds.B_WF_Add)
            Click(funds.B_WF_Deduct)
            Assert.Equal({"Warehouse Selection is Mandatory!", "Warehouse Selection is Mandatory!"}, d.Shown.ToArray())
            Dim pick As Action =
                Sub()
                    Dim row As DataGridViewRow = funds.DG_WF.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso r.Cells("ID").Value.ToString = wh)
                    funds.DG_WF.ClearSelection()
                    row.Selected = True
                    Raise(funds, "DG_CellContentClick", New DataGridViewCellEventArgs(0, row.Index))
                End Sub
            pick()
            Assert.Equal({whName, "100"}, {funds.T_WF_WAREHOUSE.Text, CDec(funds.T_WF_Balance_Main.Text).ToString("0")})
            funds.RB_WF_Main.Checked = True
            funds.T_WF_Updated_Amount.Text = "5"
            Click(funds.B_WF_Add)
            pick()
            funds.T_WF_Updated_Amount.Text = "20"
            Click(funds.B_WF_Deduct)
            Assert.Equal(2, d.Shown.Count)
            Assert.Equal(85D, CDec(Scalar("select Account_USD from Setup_Warehouses where ID=@p0", wh)))
            Dim lines As DataTable = Table("select Debit, Credit, Balance_After from Warehouse_Fund_Statement where WH_ID=@p0 order by ID", wh)
            Assert.Equal({5D, 0D, 105D, 0D, 20D, 85D}, lines.Rows.Cast(Of DataRow).SelectMany(Function(r) r.ItemArray.Select(Function(v) CDec(v))).ToArray())
            pick()
            funds.T_WF_Updated_Amount.Text = "-5" ' a negative deduction is refused (it raised the balance)
            Click(funds.B_WF_Deduct)
            Assert.Equal("Amount doesn't exist in existing balance", d.Shown.Last)
            Assert.Equal(85D, CDec(Scalar("select Account_USD from Setup_Warehouses where ID=@p0", wh)))
            Click(funds.Button23)
            Assert.Same(funds.TP_Summary, funds.TC_Funds.SelectedTab)
            Assert.True(funds.TP_Summary.Visible)
            funds.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Setup Funds' Funds Transfers, 18K gold from a supplier back into the safe: the safe's 18K balance gains the
    ''' 18K weight its statement line records (it gained the weight's 995 equivalent), the supplier the 995 equivalent.
    ''' </summary>
    <Fact>
    Public Sub Setup_funds_18K_gold_from_a_supplier_raises_the_safe_by_its_weight()
        Login()
        Dim name As String = Unique("GOLD SUPP"), note As String = Unique("SUPP TO SAFE")
        Dim id As String = NewSupplier(name)
        Dim before As Decimal = CDec(Scalar("select top 1 Safe_Gold_18K from Funds order by ID desc"))
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim funds As Frm_Setup_Funds = OpenFunds()
            Click(funds.Button18)
            funds.T_TF_Supplier1_Filter.Text = name
            Choose(funds.CB_TF_Supplier1, name)
            funds.RB_TF_18.Checked = True
            funds.T_TF_Transfer_Amount_18K.Text = "10"
            funds.T_Notes_Adjustment.Text = note
            Click(funds.Button21)
            Assert.Equal({"Amount Successfully Transferred"}, d.Shown.ToArray())
            Application.OpenForms.OfType(Of Frm_Print_Funds_Transfer).Single().Close()
            funds.Close()
        End Using
        Assert.Equal(before + 10D, CDec(Scalar("select top 1 Safe_Gold_18K from Funds order by ID desc")))
        Dim line As DataRow = Table("select Debit, Balance_After from Fund_Statement where Notes like '%' + @p0", note).Rows.Cast(Of DataRow).Single()
        Assert.Equal({10D, before + 10D}, {CDec(line("Debit")), CDec(line("Balance_After"))})
        Assert.Equal(7.54D, CDec(Scalar("select Account_Balance_Gold from Suppliers where ID=@p0", id)))
    End Sub

    ''' <summary>
    ''' Setup Funds' Gold Stock Update page shows the safe's gold balances (its boxes were never filled, so every
    ''' transfer there threw on the empty stock amount): 18K gold moved to 995 leaves the safe's 18K lower by the weight
    ''' and its 995 higher, a weight above the balance is refused, and 18K moved to a warehouse's stock adds the weight and
    ''' a piece to the warehouse's 18K gold item (Gold_Account_Barcodes).
    ''' </summary>
    <Fact>
    Public Sub Setup_funds_gold_page_shows_the_safe_gold_and_moves_18K_to_995()
        Login()
        Dim warehouse As String = Unique("GOLD WH"), barcode As String = CStr(880000 + New Random().Next(9999))
        Table("insert into Setup_Warehouses (Warehouse, Account_USD, Account_Cheques, Delete_Flag, Account_Secondary, Default_Rate, Currency_Label) values (@p0, 0, 0, '0', 0, 1, '')", warehouse)
        Table("insert into Gold_Account_Barcodes (Gold18K, Warehouse) values (@p0, @p1)", barcode, warehouse)
        Table("insert into Inventory (Barcode, Warehouse, Delete_Flag, QTY, G_Weight_Gold) values (@p0, @p1, '0', 2, 20)", barcode, warehouse)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim funds As Frm_Setup_Funds = OpenFunds()
            funds.CB_Stock_Type.Text = "18K"
            AdjustSafe(funds, funds.RB_DR_Gold, "10", Unique("GOLD IN"))
            Dim before As DataRow = Table("select top 1 Safe_Gold_18K, Safe_Gold_995 from Funds order by ID desc").Rows(0)
            d.Shown.Clear()
            Click(funds.Button1)
            Assert.Equal(CDec(before(0)), CDec(funds.T_SU_18.Text))
            funds.T_TR_18.Text = CStr(CDec(before(0)) + 1)
            Click(funds.B_Transfer_18_995)
            funds.T_TR_18.Text = "4"
            Click(funds.B_Transfer_18_995)
            Assert.Equal({"Transfer Amount should be less then Stock Amount", "Transfer was successful"}, d.Shown.ToArray())
            Assert.Equal(CDec(before(0)) - 4D, CDec(funds.T_SU_18.Text))
            Dim after As DataRow = Table("select top 1 Safe_Gold_18K, Safe_Gold_995 from Funds order by ID desc").Rows(0)
            Assert.Equal(CDec(before(0)) - 4D, CDec(after(0)))
            Assert.True(CDec(after(1)) > CDec(before(1)))
            Choose(funds.CB_Warehouse_Transfer, warehouse)
            funds.T_TR_18.Text = "2"
            Click(funds.B_Transfer_18_Stock)
            funds.Close()
            Assert.Equal(CDec(before(0)) - 6D, CDec(Scalar("select top 1 Safe_Gold_18K from Funds order by ID desc")))
        End Using
        Dim item As DataRow = Table("select QTY, G_Weight_Gold from Inventory where Barcode=@p0", barcode).Rows(0)
        Assert.Equal({3D, 22D}, {CDec(item(0)), CDec(item(1))})
    End Sub

    ''' <summary>
    ''' A receipt voucher paid by card: the card line adds (its bank balance was two strings joined, "0.00" and
    ''' "29.4", so the line failed), and the saved voucher lowers the client's balance and banks the amount less the
    ''' card's rate in the card's account, with its history line.
    ''' </summary>
    <Fact>
    Public Sub Receipt_voucher_by_card_banks_the_amount_less_the_card_rate()
        Login()
        Dim name As String = Unique("CARD CLIENT")
        Dim id As String = NewClient(name, "1000")
        Dim account As String = Scalar("insert into Setup_Accounts (Account, Balance, Delete_Flag) values (@p0, '0', '0'); select scope_identity()", Unique("CARD BANK")).ToString
        Dim card As String = Unique("CARD")
        Table("insert into Setup_Cards_Type (Card_Type, Rate, A_ID, Delete_Flag) values (@p0, '2', @p1, '0')", card, account)
        Using d As New Dialogs
            Dim rv As Frm_Accounts_Client_Receipt_Voucher = OpenReceiptVoucher(id, name)
            rv.RB_Credit_Card.Checked = True
            rv.T_AMOUNT_usd.Text = "30"
            Choose(rv.CB_Card_Type, card)
            Click(rv.B_Add)
            Click(rv.B_Save_Close)
            Assert.Empty(d.Shown)
        End Using
        Assert.Equal(970D, CDec(Scalar("select Account_Balance from Clients where ID=@p0", id)))
        Assert.Equal(29.4D, CDec(Scalar("select Balance from Setup_Accounts where ID=@p0", account)))
        Assert.Equal(29.4D, CDec(Scalar("select Debit from Bank_History where A_ID=@p0 and Reference='RV'", account)))
    End Sub

    ''' <summary>
    ''' A supplier payment voucher (menu, supplier picked in the look-up) paid from a bank account takes each line
    ''' off the bank as it is added; a line deleted before saving gives its own amount back to the bank (it gave back the
    ''' amount of the last line added).
    ''' </summary>
    <Fact>
    Public Sub Supplier_payment_line_deleted_gives_its_amount_back_to_the_bank()
        Login()
        Dim name As String = Unique("PVB SUPP"), bank As String = Unique("PVB BANK")
        Dim id As String = NewSupplier(name)
        Table("update Suppliers set Account_Balance='300' where ID=@p0", id)
        Dim account As String = Scalar("insert into Setup_Accounts (Account, Balance, Delete_Flag) values (@p0, '1000', '0'); select scope_identity()", bank).ToString
        ' A purchase saved with Settle Payment leaves its supplier voucher open; the menu refuses a second one.
        For Each f As Form In Application.OpenForms.OfType(Of Frm_Accounts_Supplier_Payment).ToList() : f.Close() : Next
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Forms.Frm_Main.NewPaymentVoucherToolStripMenuItem.PerformClick()
            Dialogs.Pump()
            PickInLookUp(name)
            Dim pv As Frm_Accounts_Supplier_Payment = Application.OpenForms.OfType(Of Frm_Accounts_Supplier_Payment).Single()
            pv.CB_Print_Receipt.Checked = False
            pv.CB_Print_A4.Checked = False
            pv.RB_Bank_Account.Checked = True
            Choose(pv.CB_Account, bank)
            For Each amount As String In {"40", "5"}
                pv.T_AMOUNT_usd.Text = amount
                Click(pv.B_Add)
            Next
            Assert.Equal(955D, CDec(Scalar("select Balance from Setup_Accounts where ID=@p0", account)))
            Dim line As DataGridViewRow = pv.DG_PMT.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso CDec(r.Cells("Total_Amount").Value) = 40D)
            pv.DG_PMT.ClearSelection()
            line.Selected = True
            Raise(pv, "DG_PMT_CellContentClick", New DataGridViewCellEventArgs(0, line.Index))
            Dialogs.Pump()
            Click(pv.B_Save_Close)
            Assert.Equal({"Are you sure you want to Delete the Payment Entry ?"}, d.Shown.ToArray())
        End Using
        Assert.Equal(995D, CDec(Scalar("select Balance from Setup_Accounts where ID=@p0", account)))
        Assert.Equal(40D, CDec(Scalar("select Debit from Bank_History where A_ID=@p0 and Reference='Delete Supplier PV'", account)))
        Assert.Equal(295D, CDec(Scalar("select Account_Balance from Suppliers where ID=@p0", id)))
    End Sub

    ''' <summary>
    ''' A Bank Account adjustment (menu New Account Adjustment): its look-up (Frm_Lookup_Bank_Account) lists the bank accounts on SEARCH, the
    ''' picked one is credited (lowered) by the amount with its bank history line and the adjustment row.
    ''' </summary>
    <Fact>
    Public Sub Bank_account_adjustment_picks_the_account_in_its_look_up()
        Login()
        Dim bank As String = Unique("ADJ BANK"), reason As String = Unique("BANK ADJUST")
        Dim id As String = Scalar("insert into Setup_Accounts (Account, Balance, Delete_Flag) values (@p0, '500', '0'); select scope_identity()", bank).ToString
        Using d As New Dialogs
            Forms.Frm_Main.AdjustmentNewToolStripMenuItem.PerformClick()
            Dialogs.Pump()
            Dim adj As Frm_Operations_Adjustments_New = Application.OpenForms.OfType(Of Frm_Operations_Adjustments_New).Single()
            Choose(adj.CB_Type, "Bank Account")
            Click(adj.BP_Load_Client)
            Dim lookUp As Frm_Lookup_Bank_Account = Application.OpenForms.OfType(Of Frm_Lookup_Bank_Account).Single()
            Click(lookUp.Button2)
            Dim row As DataGridViewRow = lookUp.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso r.Cells("Account").Value.ToString = bank)
            lookUp.DG.ClearSelection()
            row.Selected = True
            Raise(lookUp, "DG_CellContentClick", New DataGridViewCellEventArgs(0, row.Index))
            Dialogs.Pump()
            Assert.Equal(bank, adj.T_Name.Text)
            adj.RB_CR.Checked = True
            adj.T_Amount.Text = "30"
            adj.T_Reason.Text = reason
            Click(adj.B_Saveandclose)
            Assert.Empty(d.Shown)
        End Using
        Assert.Equal(470D, CDec(Scalar("select Balance from Setup_Accounts where ID=@p0", id)))
        Assert.Equal(30D, CDec(Scalar("select Credit from Bank_History where A_ID=@p0 and Reference='Adjustment'", id)))
        Assert.Equal("Bank Account", Scalar("select Ref from Adjustments where Reason=@p0", reason).ToString)
    End Sub

    ''' <summary>
    ''' Revoke Invoice finds an invoice of the day by its number; the confirmation shows the invoice's total after tax
    ''' (it showed the gold total, a column off), and the revoke cancels the order and credits the client's balance.
    ''' A search that fails before it (a number pasted with a letter throws and leaves the form's connection open) does
    ''' not keep the revoke from running in its transaction and being reported done (no transaction was begun on the
    ''' open connection, each step was saved as it ran, and the commit on nothing reported "Operation Failed.").
    ''' </summary>
    <Fact>
    Public Sub Revoke_invoice_confirms_its_total_and_credits_the_client()
        Login()
        Dim main As Frm_Main = Forms.Frm_Main
        Dim id As String = NewClient(Unique("REVOKE CLIENT"), "500")
        Dim invoice As String = CStr(900000 + New Random().Next(99999)), sold As String = CStr(Now)
        Table("insert into Order_Main (C_ID, O_Date, O_Status, Total, Total_After_Tax, Split_Flag, Total_Money, Total_Gold_995, Operation_Day, Operation_Day_Order_ID, Shift_ID, I_ID, Delete_Flag) values (@p0, @p1, '1', 200, 200, '0', 0, 0, @p2, @p3, @p4, @p5, '0')", id, sold, main.Operation_Day, main.Operation_Day_Order_ID, main.Shift_Id, invoice)
        Table("insert into Order_Details (Entry_Date, Barcode, Warehouse, Delete_Flag, Final_Price, Qty) values (@p0, @p1, 'MAIN', '0', 200, 1)", sold, Unique("REVOKED"))
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim revoke As New Frm_Operations_Revoke_Invoice
            revoke.Show()
            Dialogs.Pump()
            revoke.T_Invoice_Number.Text = invoice
            Click(revoke.B_Search)
            revoke.T_Invoice_Number.Text = invoice & "A"
            Assert.ThrowsAny(Of Exception)(Sub() Click(revoke.B_Search))
            Dim row As DataGridViewRow = revoke.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow)
            revoke.DG.ClearSelection()
            row.Selected = True
            Raise(revoke, "DG_CellContentClick", New DataGridViewCellEventArgs(0, row.Index))
            Dialogs.Pump()
            Assert.EndsWith("Total Amount: 200.00", d.Shown.First())
            Assert.Equal("Invoice revoked successfully", d.Shown.Last())
            revoke.Close()
            Application.OpenForms.OfType(Of Frm_LookUp_Orders).Single().Close()
        End Using
        Assert.Equal(300D, CDec(Scalar("select Account_Balance from Clients where ID=@p0", id)))
        Assert.Equal("0", Scalar("select O_Status from Order_Main where I_ID=@p0", invoice).ToString.Trim)
    End Sub

    ''' <summary>
    ''' On an employee's payroll entry an added earning and deduction are listed and counted in the net, a listed line
    ''' deleted drops out; the saved entry, retrieved again, is listed as finished and its revoke takes the net back off
    ''' the expense account and deletes the expense (both grids listed nothing once their table was refilled, Mono).
    ''' </summary>
    <Fact>
    Public Sub Payroll_entry_lists_its_earnings_and_deductions_and_is_revoked()
        Login()
        Dim first As String = Unique("EMP"), acc As String = NewEmployee(first)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim pm As Frm_Operations_Payroll_Module = Forms.Frm_Operations_Payroll_Module
            pm.Show()
            Dialogs.Pump()
            pm.DDMonth.SelectedIndex = 11
            pm.DDYear.SelectedIndex = 16
            Dim open As Func(Of Frm_Operations_Payroll_Form) =
                Function()
                    Click(pm.B_Retrieve_Salaries)
                    Dim row As DataGridViewRow = pm.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso r.Cells("Name").Value.ToString.StartsWith(first))
                    pm.DG.ClearSelection()
                    row.Selected = True
                    Raise(pm, "DG_CellContentClick", New DataGridViewCellEventArgs(0, row.Index))
                    Dialogs.Pump()
                    Return Application.OpenForms.OfType(Of Frm_Operations_Payroll_Form).Single()
                End Function
            Dim pf As Frm_Operations_Payroll_Form = open()
            pf.CB_Type.Text = "Bonus"
            pf.RB_Add.Checked = True
            pf.T_Amount.Text = "100"
            Click(pf.B_Add)
            pf.RB_Deduct.Checked = True
            pf.T_Amount.Text = "50"
            Click(pf.B_Add)
            Dim lines As List(Of DataGridViewRow) = pf.DG_Others.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToList()
            Assert.Equal({"Earning", "Deduction"}, lines.Select(Function(r) r.Cells("Action").Value.ToString).ToArray())
            Assert.Equal(1250D, CDec(pf.T_Total_Net.Text))
            pf.DG_Others.ClearSelection()
            lines(1).Selected = True
            Raise(pf, "DG_CellContentClick", New DataGridViewCellEventArgs(0, lines(1).Index))
            Dialogs.Pump()
            Assert.Equal(1, pf.DG_Others.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            Assert.Equal(1300D, CDec(pf.T_Total_Net.Text))
            Click(pf.B_Save_Print)
            For Each f As Form In Application.OpenForms.OfType(Of Frm_Print_Payroll).ToList() : f.Close() : Next
            Assert.Equal(1300D, CDec(Scalar("select Account_Balance from Other_Accounts where ID=@p0", acc)))
            pf = open()
            Assert.True(pf.B_Revoke_Payroll.Visible)
            Click(pf.B_Revoke_Payroll)
            Assert.Contains("Revoke Successfully Done", d.Shown)
            pm.Close()
        End Using
        Assert.Equal(0D, CDec(Scalar("select Account_Balance from Other_Accounts where ID=@p0", acc)))
        Assert.Equal("Pending", Scalar("select Status from Payroll_Details where U_ID=(select ID from Users where User_Name=@p0)", first).ToString)
        Assert.Equal("1", Scalar("select Delete_Flag from Expenses where S_ID=@p0", acc).ToString.Trim)
    End Sub

    ''' <summary>
    ''' Hours worked beyond the month's quota (170 of 160, from the attendance log) are paid at the overtime rate to an
    ''' employee eligible for overtime and not to one who is not (the form paid them the other way round).
    ''' </summary>
    <Fact>
    Public Sub Payroll_pays_overtime_only_to_an_eligible_employee()
        Login()
        Dim names As New Dictionary(Of String, String)
        For Each flag As String In {"1", "0"}
            Dim first As String = Unique("OT EMP"), acc As String = NewEmployee(first)
            Dim id As Object = Scalar("select ID from Users where User_Name=@p0", first)
            Table("update Users set Overtime_Flag=@p1, Overtime_Rate_Hour='10' where ID=@p0", id, flag)
            Table("insert into Attendance_Log (U_ID, Check_In_Date, Check_Out_Date, Status, Operation_Day) values (@p0, '2035-10-01 00:00:00', '2035-10-08 02:00:00', 'Check Out', '2035-10-01 00:00:00')", id)
            names(flag) = first
        Next
        Dim pm As Frm_Operations_Payroll_Module = Forms.Frm_Operations_Payroll_Module
        pm.Show()
        Dialogs.Pump()
        pm.DDMonth.SelectedIndex = 10
        pm.DDYear.SelectedIndex = 16
        Click(pm.B_Retrieve_Salaries)
        Dim earnings As New List(Of Decimal)
        For Each flag As String In {"1", "0"}
            Dim row As DataGridViewRow = pm.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso r.Cells("Name").Value.ToString.StartsWith(names(flag)))
            pm.DG.ClearSelection()
            row.Selected = True
            Raise(pm, "DG_CellContentClick", New DataGridViewCellEventArgs(0, row.Index))
            Dialogs.Pump()
            Dim pf As Frm_Operations_Payroll_Form = Application.OpenForms.OfType(Of Frm_Operations_Payroll_Form).Single()
            earnings.Add(CDec(pf.T_Earnings.Text))
            pf.Close()
        Next
        pm.Close()
        Assert.Equal({1300D, 1200D}, earnings.ToArray())
    End Sub

    ''' <summary>
    ''' An employee with no phone number opens on the payroll (the NULL phone threw and no payroll form opened).
    ''' </summary>
    <Fact>
    Public Sub Payroll_opens_for_an_employee_without_a_phone_number()
        Login()
        Dim first As String = Unique("EMP")
        NewEmployee(first)
        Table("update Users set Phone_Number=NULL where User_Name=@p0", first)
        Using d As New Dialogs
            Dim pm As Frm_Operations_Payroll_Module = Forms.Frm_Operations_Payroll_Module
            pm.Show()
            Dialogs.Pump()
            pm.DDMonth.SelectedIndex = 9
            pm.DDYear.SelectedIndex = 16
            Click(pm.B_Retrieve_Salaries)
            Dim row As DataGridViewRow = pm.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso r.Cells("Name").Value.ToString.StartsWith(first))
            pm.DG.ClearSelection()
            row.Selected = True
            Raise(pm, "DG_CellContentClick", New DataGridViewCellEventArgs(0, row.Index))
            Dialogs.Pump()
            Dim pf As Frm_Operations_Payroll_Form = Application.OpenForms.OfType(Of Frm_Operations_Payroll_Form).Single()
            Assert.StartsWith(first, pf.T_Employee_Name.Text)
            pf.Close()
            pm.Close()
            Assert.Empty(d.Shown)
        End Using
    End Sub

    ''' <summary>
    ''' A supplier's statement (menu look-up) after money adjustments of 200 credit and 50 debit: Search totals the debits,
    ''' the credits and their balance (the balance stayed 0, though the 18K search and the A4 print's header show it).
    ''' </summary>
    <Fact>
    Public Sub Supplier_statement_search_totals_the_money_balance()
        Login()
        Dim name As String = Unique("ST SUPP")
        Table("insert into Supplier_Statement (Entry_Date, Debit_Dollar, Credit_Dollar, Balance_Before_Dollar, Balance_After_Dollar, Debit_Grams, Credit_Grams, Balance_Before_Grams, Balance_After_Grams, Reference, S_ID, R_ID) values (@p1, 0, 200, 0, 200, 0, 0, 0, 0, 'Adjustment', @p0, 1), (@p1, 50, 0, 200, 150, 0, 0, 0, 0, 'Adjustment', @p0, 2)", NewSupplier(name), Now)
        Using d As New Dialogs
            Forms.Frm_LookUp.Receiver = "Supplier Statement"
            Forms.Frm_LookUp.Show()
            Dialogs.Pump()
            PickInLookUp(name)
            Dim st As Frm_Accounts_Supplier_Statement = Application.OpenForms.OfType(Of Frm_Accounts_Supplier_Statement).Single()
            Click(st.B_Search)
            Dim totals As Decimal() = {CDec(st.T_Total_Debit.Text), CDec(st.T_Total_Credit.Text), CDec(st.T_Total_Balance.Text)}
            st.Close()
            Assert.Equal({50D, 200D, -150D}, totals)
        End Using
    End Sub

    ''' <summary>
    ''' Move Amount Supplier To Supplier refuses an amount of only a period, then moves 100.5 and 2.25 g from
    ''' one supplier to the other, with a statement line on each side.
    ''' </summary>
    <Fact>
    Public Sub Move_amount_between_suppliers_refuses_a_lone_period()
        Login()
        Dim ids As String() = {NewSupplier(Unique("MV FROM")), NewSupplier(Unique("MV TO"))}
        Using d As New Dialogs
            Dim f As New Frm_Operations_Move_Amount_Supplier_To_Supplier()
            Assert.Empty(OpenForm(f))
            f.S_ID_From = ids(0)
            f.S_ID_To = ids(1)
            f.T_Remarks.Text = "MOVE"
            For Each amounts In {(".", "1"), ("100.5", "."), ("100.5", "2.25")}
                f.T_AMOUNT_usd.Text = amounts.Item1
                f.T_Gold_995.Text = amounts.Item2
                f.B_RefNumber_Get.PerformClick()
            Next
            Assert.Equal({"Money Amount is mandatory", "Gold Amount is mandatory", "Move Successfully Done"}, d.Shown)
        End Using
        Assert.Equal({"-100.5|-2.25", "100.5|2.25"}, Table("select Account_Balance, Account_Balance_Gold from Suppliers where ID in (@p0, @p1) order by ID", ids(0), ids(1)).Rows.Cast(Of DataRow).Select(Function(r) $"{CDbl(r(0))}|{CDbl(r(1))}").ToArray())
        Assert.Equal(2, CInt(Scalar("select count(*) from Supplier_Statement where S_ID in (@p0, @p1)", ids(0), ids(1))))
    End Sub

    ''' <summary>
    ''' The client's 995 and silver statements printed A4 stage every line for the print, a gold-only line (no money
    ''' balance) and a money line of 1,000 and more as the grid shows them (formatted text, as the print's table types them)
    ''' (the silver statement staged nothing). The silver statement, open, refuses a second client picked from the look-up (the
    ''' look-up checked the 995 statement, so the silver one took the second client over the first's lines).
    ''' </summary>
    <Fact>
    Public Sub Client_statement_995_prints_gold_only_and_large_money_lines()
        Login()
        Dim name As String = Unique("ST995")
        Dim id As String = NewClient(name, "1500")
        Dim other As String = Unique("ST995")
        NewClient(other, "0")
        Table("insert into Client_Statement (C_ID, Entry_Date, Reference, R_ID, Debit_Grams, Credit_Grams, Balance_Before_Grams, Balance_After_Grams, Remarks) values (@p0, @p1, 'Gold', '1', 5, 0, 0, 5, '')", id, Now)
        Table("insert into Client_Statement (C_ID, Entry_Date, Reference, R_ID, Debit, Credit, Balance_Before, Balance_After, Remarks) values (@p0, @p1, 'Sale', '2', 1500, 0, 0, 1500, '')", id, Now)
        For Each st As Form In {CType(Forms.Frm_Accounts_Client_Statement_995, Form), Forms.Frm_Accounts_Client_Statement_Silver}
            Table("delete from Z_Statement_Details")
            Using d As New Dialogs
                Dim box As Func(Of String, Control) = Function(n) st.Controls.Find(n, True).First()
                box("T_Client_ID").Text = id
                box("T_NAME").Text = name
                st.Show()
                Dialogs.Pump()
                Click(box("B_Search"))
                Click(box("B_Print_A4"))
                For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name.StartsWith("Frm_Print_Client_Statement")).ToList() : f.Close() : Next
                If TypeOf st Is Frm_Accounts_Client_Statement_Silver Then ' open, it refuses a second client picked from the menu's look-up
                    Dim kept As String = Forms.Frm_Main.Silver_Balance
                    Forms.Frm_Main.Silver_Balance = "1"
                    Try
                        Forms.Frm_LookUp.Receiver = "Client Statement"
                        Forms.Frm_LookUp.Show()
                        Dialogs.Pump()
                        PickInLookUp(other)
                    Finally
                        Forms.Frm_Main.Silver_Balance = kept
                        Forms.Frm_LookUp.Close()
                    End Try
                    Assert.Equal({"Close the Client Statement Page and try again", id}, {d.Shown.LastOrDefault(), box("T_Client_ID").Text})
                End If
                st.Close()
            End Using
            Dim staged As DataTable = Table("select INV_REC, Balance_After, Balance_After_G from Z_Statement_Details order by INV_REC")
            Assert.Equal({"GOLD / 1", "SALE / 2"}, staged.Rows.Cast(Of DataRow).Select(Function(r) r("INV_REC").ToString).ToArray())
            Assert.Equal({"5.00", "1,500.00"}, {staged.Rows(0)("Balance_After_G").ToString, staged.Rows(1)("Balance_After").ToString})
        Next
    End Sub

    ''' <summary>
    ''' The client's silver statement in its 18K view totals the money lines that follow a gold-only line (no debit or
    ''' credit): the blank counts as zero (the loop stopped at the blank, so the totals left out the lines after it).
    ''' </summary>
    <Fact>
    Public Sub Silver_statement_18K_view_totals_the_lines_after_a_gold_only_line()
        Login()
        Dim name As String = Unique("ST18K")
        Dim id As String = NewClient(name, "1100")
        Table("insert into Client_Statement (C_ID, Entry_Date, Reference, R_ID, Debit_Grams, Credit_Grams, Balance_Before_Grams, Balance_After_Grams, Remarks) values (@p0, @p1, 'Gold', '1', 5, 0, 0, 5, '')", id, Now)
        Table("insert into Client_Statement (C_ID, Entry_Date, Reference, R_ID, Debit, Credit, Balance_Before, Balance_After, Remarks) values (@p0, @p1, 'Sale', '2', 1500, 0, 0, 1500, '')", id, Now)
        Table("insert into Client_Statement (C_ID, Entry_Date, Reference, R_ID, Debit, Credit, Balance_Before, Balance_After, Remarks) values (@p0, @p1, 'Receipt', '3', 0, 400, 1500, 1100, '')", id, Now)
        Using d As New Dialogs
            Dim st As Frm_Accounts_Client_Statement_Silver = Forms.Frm_Accounts_Client_Statement_Silver
            st.T_Client_ID.Text = id
            st.T_NAME.Text = name
            st.Show()
            Dialogs.Pump()
            Click(st.Button3)
            Dim totals As String() = {st.T_Total_Debit.Text, st.T_Total_Credit.Text, st.T_Total_Balance.Text}
            st.Close()
            Assert.Equal({"1,500.00", "400.00", "1,100.00"}, totals)
        End Using
    End Sub

    ''' <summary>
    ''' A double click on a sale's INVOICE row of the client's 995 and Silver statements opens the invoice in the sales form
    ''' with its line (the found invoice was not selected in the invoice look-up, so opening it threw).
    ''' </summary>
    <Fact>
    Public Sub Statements_995_and_silver_open_the_invoice_on_double_click()
        Login()
        Dim name As String = Unique("STINV")
        Dim id As String = NewClient(name, "0")
        Using d As New Dialogs
            Dim barcode As String = Intake(d, "2")
            SellForCash(d, name, barcode, False)
            For Each st As Form In {CType(Forms.Frm_Accounts_Client_Statement_995, Form), Forms.Frm_Accounts_Client_Statement_Silver}
                Dim box As Func(Of String, Control) = Function(n) st.Controls.Find(n, True).First()
                box("T_Client_ID").Text = id
                box("T_NAME").Text = name
                Dim grid As DataGridView = box("DG") ' the search renames it
                st.Show()
                Dialogs.Pump()
                Click(box("B_Search"))
                grid.ClearSelection()
                grid.Rows.Cast(Of DataGridViewRow).First(Function(r) Not r.IsNewRow AndAlso r.Cells(2).Value.ToString.Trim = "INVOICE").Selected = True
                NoErrors(Sub() Raise(st, "DG_DoubleClick"))
                Dim so As Frm_Operations_Sales_Order = Application.OpenForms.OfType(Of Frm_Operations_Sales_Order).Single()
                Assert.Equal({barcode}, so.DG_Details.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("Barcode").Value.ToString).ToArray())
                so.Close()
                For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is Frm_lookUp_Invoice OrElse x Is st).ToList() : f.Close() : Next
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Setup Revenue Share Listing keeps a name once: a second Add of the same name is refused (the count was read from
    ''' the grid's button column, so the name was saved twice and the total percentage counted it twice).
    ''' </summary>
    <Fact>
    Public Sub Revenue_share_listing_keeps_a_name_once()
        Login()
        Dim name As String = Unique("SHARE")
        Using d As New Dialogs
            Dim rs As Frm_Setup_Revenue_Share_Listing = Forms.Frm_Setup_Revenue_Share_Listing
            rs.Show()
            Dialogs.Pump()
            For i As Integer = 1 To 2
                rs.T_Name.Text = name
                rs.T_Percentage.Text = "10"
                Click(rs.B_Add)
            Next
            rs.Close()
            Assert.Equal({"Entry successfully Saved", "Name Already Exists!"}, d.Shown.ToArray())
        End Using
        Assert.Equal(1, CInt(Scalar("select count(*) from Setup_Revenue_Share_Listing where Name=@p0", name)))
    End Sub

    ''' <summary>
    ''' Setup Revenue Share Listing, a percentage typed as 10%: the add and the update show the database's error and the
    ''' form keeps working, the next add saves (the failed add left the connection open, so every later click failed with
    ''' no message, and the update's grid reload threw).
    ''' </summary>
    <Fact>
    Public Sub Revenue_share_listing_shows_a_refused_percentage_and_keeps_working()
        Login()
        Dim name As String = Unique("SHARE"), other As String = Unique("SHARE")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim rs As Frm_Setup_Revenue_Share_Listing = Forms.Frm_Setup_Revenue_Share_Listing
            rs.Show()
            Dialogs.Pump()
            For Each percentage As String In {"10%", "10"}
                rs.T_Name.Text = name
                rs.T_Percentage.Text = percentage
                Click(rs.B_Add)
            Next
            Dim row As DataGridViewRow = rs.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso r.Cells(1).Value.ToString = name)
            rs.DG.ClearSelection()
            row.Selected = True
            rs.T_Name.Text = name
            rs.T_Percentage.Text = "12%"
            Click(rs.B_Update)
            rs.T_Name.Text = other
            rs.T_Percentage.Text = "5"
            Click(rs.B_Add)
            rs.Close()
            Dim refused As String = "Error converting data type nvarchar to numeric."
            Assert.Equal({refused, "Entry successfully Saved", "Are you sure you want to Update the Name Entry ?", refused, "Entry successfully Saved"}, d.Shown.Select(Function(m) m.Split(CChar(vbLf))(0)).ToArray()) ' the error's first line
        End Using
        Assert.Equal({10D, 5D}, Table("select Percentage from Setup_Revenue_Share_Listing where Name in (@p0, @p1) order by Percentage desc", name, other).Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))).ToArray())
    End Sub

    ''' <summary>
    ''' An expense saved with Settle Payment opens the account's payment voucher; its A4 print carries the account's mobile
    ''' and address (the voucher was handed the phone as mobile and the mobile as address, two columns off).
    ''' </summary>
    <Fact>
    Public Sub Expense_settled_prints_the_accounts_mobile_and_address()
        Login()
        Dim name As String = Unique("SETTLE ACC")
        Table("insert into Other_Accounts (Name, Account_Balance, Delete_Flag, Default_Currency, Phone, Mobile, Email, Address) values (@p0, '0', '0', 'USD', '01222333', '70444555', 'a@x.example', 'HAMRA STREET')", name)
        Using d As New Dialogs
            Dim pv As Frm_Accounts_Other_Payment = SettledExpenseVoucher(name, True)
            Click(pv.B_Save_Close)
            For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is Frm_Print_Account_PV_A4_Dynamic OrElse TypeOf x Is Frm_Print_Account_PV_A4).ToList() : f.Close() : Next
        End Using
        Dim printed As DataRow = Table("select Phone, Address from Z_Receipt_Manager where Name=@p0", name).Rows(0)
        Assert.Equal({"70444555", "HAMRA STREET"}, {printed("Phone").ToString, printed("Address").ToString})
    End Sub

    ''' <summary>A Payroll expense of 40 for the account, saved with Settle Payment: its payment voucher, paid 40 in cash and added.</summary>
    Private Function SettledExpenseVoucher(name As String, printA4 As Boolean) As Frm_Accounts_Other_Payment
        Forms.Frm_Main.NewExpensesEntryToolStripMenuItem.PerformClick()
        Dialogs.Pump()
        PickInLookUp(name)
        Dim ex As Frm_Operations_Expenses_New = Application.OpenForms.OfType(Of Frm_Operations_Expenses_New).Single()
        ex.CB_Expense_Type.Text = "Payroll"
        ex.T_AMOUNT_USD.Text = "40"
        ex.CB_Settle_Payment.Checked = True
        Click(ex.B_Save)
        Dim pv As Frm_Accounts_Other_Payment = Application.OpenForms.OfType(Of Frm_Accounts_Other_Payment).Single()
        pv.CB_Print_Receipt.Checked = False
        pv.CB_Print_A4.Checked = printA4
        pv.RB_Cash.Checked = True
        pv.T_AMOUNT_usd.Text = "40"
        Click(pv.B_Add)
        Return pv
    End Function

    ''' <summary>
    ''' The account's payment voucher saved after the account's balance changed while it was open (another entry of 60):
    ''' the voucher takes its 40 off the balance read at the save, 100 - 40 = 60, and its statement line shows that balance
    ''' before (it took it off the balance of its opening, 40 - 40 = 0, and lost the other entry).
    ''' </summary>
    <Fact>
    Public Sub Expense_payment_voucher_takes_its_amount_off_the_balance_at_its_save()
        Login()
        Dim name As String = Unique("SETTLE LATE")
        Dim acc As String = Scalar("insert into Other_Accounts (Name, Account_Balance, Delete_Flag, Default_Currency) values (@p0, '0', '0', 'USD'); select scope_identity()", name).ToString
        Using d As New Dialogs
            Dim pv As Frm_Accounts_Other_Payment = SettledExpenseVoucher(name, False)
            Table("update Other_Accounts set Account_Balance='100' where ID=@p0", acc)
            Click(pv.B_Save_Close)
        End Using
        Assert.Equal(60D, CDec(Scalar("select Account_Balance from Other_Accounts where ID=@p0", acc)))
        Assert.Equal({100D, 60D}, Table("select Balance_Before, Balance_After from Other_Account_Statement where S_ID=@p0 and Reference='Payment Voucher'", acc).Rows(0).ItemArray.Select(Function(v) CDec(v)).ToArray())
    End Sub

    ''' <summary>
    ''' The account's payment voucher (menu Expense Payment New PV) paid by a bank account takes the line off the bank as it
    ''' is added; the line deleted before saving gives its amount back to the bank, with a 'Delete Expense PV' history line
    ''' (the bank kept the deduction of the deleted line).
    ''' </summary>
    <Fact>
    Public Sub Expense_payment_line_deleted_gives_its_amount_back_to_the_bank()
        Login()
        Dim name As String = Unique("EPVB ACC"), bank As String = Unique("EPVB BANK")
        Table("insert into Other_Accounts (Name, Account_Balance, Delete_Flag, Default_Currency) values (@p0, '300', '0', 'USD')", name)
        Dim account As String = Scalar("insert into Setup_Accounts (Account, Balance, Delete_Flag) values (@p0, '1000', '0'); select scope_identity()", bank).ToString
        For Each f As Form In Application.OpenForms.OfType(Of Frm_Accounts_Other_Payment).ToList() : f.Close() : Next
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Forms.Frm_Main.ExpensePaymentNewPVToolStripMenuItem.PerformClick()
            Dialogs.Pump()
            PickInLookUp(name)
            Dim pv As Frm_Accounts_Other_Payment = Application.OpenForms.OfType(Of Frm_Accounts_Other_Payment).Single()
            pv.RB_Bank_Account.Checked = True
            Choose(pv.CB_Account, bank)
            pv.T_AMOUNT_usd.Text = "40"
            Click(pv.B_Add)
            Assert.Equal(960D, CDec(Scalar("select Balance from Setup_Accounts where ID=@p0", account)))
            Dim line As DataGridViewRow = pv.DG_PMT.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow)
            pv.DG_PMT.ClearSelection()
            line.Selected = True
            Raise(pv, "DG_PMT_CellContentClick", New DataGridViewCellEventArgs(0, line.Index))
            Dialogs.Pump()
            pv.Close()
            Assert.Equal({"Are you sure you want to Delete the Payment Entry ?"}, d.Shown.ToArray())
        End Using
        Assert.Equal(1000D, CDec(Scalar("select Balance from Setup_Accounts where ID=@p0", account)))
        Assert.Equal(40D, CDec(Scalar("select Debit from Bank_History where A_ID=@p0 and Reference='Delete Expense PV'", account)))
    End Sub

    ''' <summary>
    ''' A client payment voucher of two bank-account lines, revoked line by line in Adjustments RV / PV: the
    ''' client's balance and the bank account come back, and each "Return PV" statement line carries the voucher's number
    ''' (a cheque or bank line's was bound to the line's own ID, as the cash lines' is not).
    ''' </summary>
    <Fact>
    Public Sub Client_payment_voucher_revoked_line_by_line_names_the_voucher()
        Login()
        Dim name As String = Unique("PV REVOKE"), bank As String = Unique("PVR BANK")
        Dim id As String = NewClient(name, "100")
        Dim account As String = Scalar("insert into Setup_Accounts (Account, Balance, Delete_Flag) values (@p0, '1000', '0'); select scope_identity()", bank).ToString
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim pv As Frm_Accounts_Client_Payment_Voucher = OpenPaymentVoucher(id, name)
            pv.RB_Bank_Account.Checked = True
            Choose(pv.CB_Account, bank)
            For Each amount As String In {"30", "20"}
                pv.T_AMOUNT_usd.Text = amount
                Click(pv.B_Add)
            Next
            Click(pv.B_Save_Close)
            Assert.Equal(950D, CDec(Scalar("select Balance from Setup_Accounts where ID=@p0", account)))
            RevokeVouchers(Function(f) f.RB_C_PV, name, 2)
        End Using
        Dim voucher As String = Scalar("select Receipt_Number from Client_PV_Details where C_ID=@p0", id).ToString
        Assert.Equal({100D, 1000D}, {CDec(Scalar("select Account_Balance from Clients where ID=@p0", id)), CDec(Scalar("select Balance from Setup_Accounts where ID=@p0", account))})
        Assert.Equal({voucher, voucher}, Table("select R_ID from Client_Statement where C_ID=@p0 and Reference='Return PV'", id).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray())
    End Sub

    ''' <summary>
    ''' A client payment voucher paid by cheque from the cashier, revoked in Adjustments RV / PV: the cashier's
    ''' cheque fund gets the amount back on a "Client Return PV" line, as a cash line's revoke names it (a cheque line's
    ''' was named "Client Return RV", as if a receipt voucher had been revoked).
    ''' </summary>
    <Fact>
    Public Sub Client_payment_voucher_cheque_revoked_is_a_PV_return()
        Login()
        Dim name As String = Unique("PV CHEQUE"), bank As String = Unique("PVC BANK")
        Dim id As String = NewClient(name, "100")
        Table("insert into Setup_Bank (Bank) values (@p0)", bank)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim pv As Frm_Accounts_Client_Payment_Voucher = OpenPaymentVoucher(id, name)
            pv.RB_Cashier.Checked = True
            pv.RB_Cheque.Checked = True
            pv.T_ChequeNum.Text = "300400"
            Choose(pv.CB_Bank, bank)
            pv.T_AMOUNT_usd.Text = "25"
            Click(pv.B_Add)
            Click(pv.B_Save_Close)
            RevokeVouchers(Function(f) f.RB_C_PV, name, 1)
        End Using
        Assert.Equal(100D, CDec(Scalar("select Account_Balance from Clients where ID=@p0", id)))
        Dim lines As DataTable = Table("select Action, Debit, Credit from Fund_Statement where Name=@p0 and Account='CHEQUES' order by ID", name)
        Assert.Equal({"Client PV", "0", "25", "Client Return PV", "25", "0"}, lines.Rows.Cast(Of DataRow).SelectMany(Function(r) {r(0).ToString, CDec(r(1)).ToString("0"), CDec(r(2)).ToString("0")}).ToArray())
    End Sub

    ''' <summary>
    ''' A receipt voucher paid by cheque, revoked in Adjustments RV / PV: the client's balance comes back and the
    ''' branch's cheque fund's "Cancel Client RV" line credits the amount it takes off (it was written as a debit, unlike
    ''' the cash line beside it and the cashier's cheque line). Its "Return RV" client statement line carries the voucher's
    ''' number, as the cash and card lines' revoke does (it carried the line's own ID, so it named another voucher).
    ''' </summary>
    <Fact>
    Public Sub Receipt_voucher_by_cheque_revoked_credits_the_branch_cheques()
        Login()
        Dim name As String = Unique("RV CHEQUE"), bank As String = Unique("CHQ BANK")
        Dim id As String = NewClient(name, "1000")
        Table("insert into Setup_Bank (Bank) values (@p0)", bank)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim rv As Frm_Accounts_Client_Receipt_Voucher = OpenReceiptVoucher(id, name)
            rv.RB_Cheque.Checked = True
            rv.T_AMOUNT_usd.Text = "50"
            rv.T_ChequeNum.Text = "100200"
            Choose(rv.CB_Bank, bank)
            Click(rv.B_Add)
            Click(rv.B_Save_Close)
            Assert.Equal(950D, CDec(Scalar("select Account_Balance from Clients where ID=@p0", id)))
            RevokeVouchers(Function(f) f.RB_C_RV, name, 1)
        End Using
        Assert.Equal(1000D, CDec(Scalar("select Account_Balance from Clients where ID=@p0", id)))
        Dim line As DataRow = Table("select Debit, Credit, Balance_Before, Balance_After from Warehouse_Fund_Statement where Name=@p0 and Action='Cancel Client RV'", name).Rows.Cast(Of DataRow).Single()
        Assert.Equal({0D, 50D, CDec(line("Balance_Before")) - 50D}, {CDec(line("Debit")), CDec(line("Credit")), CDec(line("Balance_After"))})
        Dim voucher As String = Scalar("select Receipt_Number from Client_Payment_Details where C_ID=@p0", id).ToString
        Assert.Equal(voucher, Scalar("select R_ID from Client_Statement where C_ID=@p0 and Reference='Return RV'", id).ToString)
    End Sub

    ''' <summary>
    ''' Adjustments RV / PV, Invoice Returns: revoking the return of 2 stones of 0.5 ct takes them back out of the stone
    ''' stock, 10 ct / 20 stones become 9 ct / 18 (the subtractions were reversed: -9 ct, -18 stones).
    ''' </summary>
    <Fact>
    Public Sub Stones_invoice_return_revoked_takes_the_stones_out_of_stock()
        Login()
        Dim name As String = Unique("STONE RETURN"), barcode As String = Unique("STR")
        Dim id As String = NewClient(name, "0")
        Table("insert into Stones_Inventory (Barcode, Carat, Stone_Size, Stones_Qty, Warehouse, Delete_Flag) values (@p0, 10, '0.5', 20, 'MAIN', '0')", barcode)
        Dim od As String = Scalar("insert into Order_Details (Barcode, Inventory_Type, Qty_R) values (@p0, 'Stones', 0); select scope_identity()", barcode).ToString
        Dim number As Integer = New Random().Next(800000000, 900000000)
        Table("insert into Order_Return (Return_Number, C_ID, Warehouse, Entry_Date) values (@p0, @p1, 'MAIN', getdate()); insert into Order_Return_Details (Return_Number, OD_ID, Description, Price, Qty, Final_Price, Entry_Date, Warehouse, Delete_Flag) values (@p0, @p2, 'RUBY', 50, 2, 100, getdate(), 'MAIN', '0')", number, id, od)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Forms.Frm_Main.AdjustmentRCPVGoldPurchaseToolStripMenuItem.PerformClick()
            Dialogs.Pump()
            Dim adj As Frm_Operations_Adjustment_RV_PV = Application.OpenForms.OfType(Of Frm_Operations_Adjustment_RV_PV).Single()
            adj.RB_Invoice_Returns.Checked = True
            Click(adj.B_Search)
            Dim row As DataGridViewRow = adj.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso r.Cells("Barcode").Value.ToString = barcode)
            adj.DG.ClearSelection()
            row.Selected = True
            Raise(adj, "DG_CellContentClick", New DataGridViewCellEventArgs(0, row.Index))
            Dialogs.Pump()
            adj.Close()
            Assert.Contains("Adjusted Successfully", d.Shown)
        End Using
        Assert.Equal({9D, 18D}, Table("select Carat, Stones_Qty from Stones_Inventory where Barcode=@p0", barcode).Rows(0).ItemArray.Select(Function(v) CDec(v)).ToArray())
    End Sub

    ''' <summary>
    ''' A purchase saved with Settle Payment opens the supplier's payment voucher; its A4 print carries the supplier's
    ''' mobile and address (the voucher was handed the phone as mobile and the mobile as address, one column off).
    ''' </summary>
    <Fact>
    Public Sub Purchase_settled_prints_the_suppliers_mobile_and_address()
        Login()
        Dim name As String = Unique("SETTLE SUPP")
        Table("update Suppliers set Phone='01222333', Mobile='71444555', Address='ACHRAFIEH STREET' where ID=@p0", NewSupplier(name))
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is Frm_Accounts_Supplier_Payment OrElse TypeOf x Is Frm_LookUp).ToList() : f.Close() : Next
        Using d As New Dialogs
            Dim po As Frm_Operations_Purchase_From_Supplier = NewPurchase(name)
            po.CB_Add_Funds.Checked = False
            po.CB_Settle_Payment.Checked = True
            po.T_AMOUNT_USD.Text = "300"
            Click(po.B_Save)
            Dim pv As Frm_Accounts_Supplier_Payment = Application.OpenForms.OfType(Of Frm_Accounts_Supplier_Payment).Single()
            pv.CB_Print_Receipt.Checked = False
            pv.CB_Print_A4.Checked = True
            pv.RB_Cashier.Checked = True
            pv.RB_Cash.Checked = True
            pv.T_AMOUNT_usd.Text = "300"
            Click(pv.B_Add)
            Click(pv.B_Save_Close)
            For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name.StartsWith("Frm_Print_Supplier_PV")).ToList() : f.Close() : Next
        End Using
        Dim printed As DataRow = Table("select Phone, Address from Z_Receipt_Manager where Name=@p0", name).Rows(0)
        Assert.Equal({"71444555", "ACHRAFIEH STREET"}, {printed("Phone").ToString, printed("Address").ToString})
    End Sub

    ''' <summary>
    ''' A purchase with Settle Payment ticked and no amount is refused ("Amount is mandatory") by Save and New, Save and
    ''' Print and Save, and stays open with no supplier payment voucher (the refused save went on as a saved one: each
    ''' opened the voucher and Save closed the purchase).
    ''' </summary>
    <Fact>
    Public Sub Purchase_without_amount_is_refused_and_stays_open()
        Login()
        Dim name As String = Unique("NO AMOUNT SUPP")
        NewSupplier(name)
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is Frm_Accounts_Supplier_Payment OrElse TypeOf x Is Frm_LookUp).ToList() : f.Close() : Next
        Using d As New Dialogs
            Dim po As Frm_Operations_Purchase_From_Supplier = NewPurchase(name)
            po.CB_Settle_Payment.Checked = True
            For Each save As Button In {po.B_Save_New, po.B_Save_Print, po.B_Save}
                Click(save)
            Next
            Assert.Equal({"Amount is mandatory", "Amount is mandatory", "Amount is mandatory"}, d.Shown)
            Assert.True(po.Visible)
            Assert.Empty(Application.OpenForms.OfType(Of Frm_Accounts_Supplier_Payment))
            po.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Purchase From Supplier Detailed with its only item deleted (its NULL totals threw) is refused by Save
    ''' ("Supplier and at least one item are mandatory"); no purchase is stored (the main row was, then the save threw).
    ''' </summary>
    <Fact>
    Public Sub Detailed_purchase_with_its_only_item_deleted_is_not_saved()
        Login()
        Dim name As String = Unique("DETAIL SUPP")
        Dim sid As String = NewSupplier(name)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            NoErrors(Sub() Raise(Forms.Frm_Main, "MI_Purchase_From_Supplier_Details_Click"))
            PickInLookUp(name)
            Dim po As Frm_Operations_Purchase_From_Supplier_Detailed = Forms.Frm_Operations_Purchase_From_Supplier_Detailed
            Choose(po.CB_Stock_Type, "18K")
            po.T_Description.Text = "SCRAP RING"
            po.T_Weight.Text = "10"
            po.T_Labor.Text = "3"
            NoErrors(Sub() Click(po.B_Add))
            po.DG_Details.Rows(0).Selected = True
            NoErrors(Sub() Raise(po, "DG_Details_CellContentClick", New DataGridViewCellEventArgs(0, 0)))
            NoErrors(Sub() Click(po.Button1))
            Assert.Contains("Supplier and at least one item are mandatory", d.Shown)
            po.Close()
        End Using
        Assert.Equal(0, CInt(Scalar("select count(*) from Supplier_Purchase_Main where S_ID=@p0", sid)))
    End Sub

    ''' <summary>
    ''' A voucher printed A4 writes its whole amount in words, its cheque and bank lines with its cash: a receipt
    ''' voucher of 100 cash and 50 by cheque, a client, a supplier and an expense payment voucher of 60 cash and 40 from a
    ''' bank account (the words were those of the cash alone).
    ''' </summary>
    <Fact>
    Public Sub Vouchers_write_their_whole_amount_in_words()
        Login()
        Dim client As String = Unique("WORDS CLIENT"), supplier As String = Unique("WORDS SUPP"), bank As String = Unique("WORDS BANK"), account As String = Unique("WORDS ACC"), expense As String = Unique("WORDS EXP")
        Dim cid As String = NewClient(client, "1000")
        Table("update Suppliers set Account_Balance='300' where ID=@p0", NewSupplier(supplier))
        Table("insert into Setup_Bank (Bank) values (@p0)", bank)
        Table("insert into Setup_Accounts (Account, Balance, Delete_Flag) values (@p0, '1000', '0')", account)
        Table("insert into Other_Accounts (Name, Account_Balance, Delete_Flag, Default_Currency) values (@p0, '300', '0', 'USD')", expense)
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is Frm_Accounts_Supplier_Payment OrElse TypeOf x Is Frm_Accounts_Other_Payment).ToList() : f.Close() : Next
        Dim words As New List(Of String)
        Dim printed As Action(Of String, Control) =
            Sub(name, save)
                Click(save)
                ClosePrints()
                Dim text As String = Scalar("select Invoice_txt from Z_Receipt_Manager where Name=@p0", name).ToString
                words.Add(text.Substring(0, text.LastIndexOf(" "c)))
            End Sub
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim rv As Frm_Accounts_Client_Receipt_Voucher = OpenReceiptVoucher(cid, client)
            rv.RB_Cash.Checked = True
            rv.T_AMOUNT_usd.Text = "100"
            Click(rv.B_Add)
            rv.RB_Cheque.Checked = True
            rv.T_AMOUNT_usd.Text = "50"
            rv.T_ChequeNum.Text = "100300"
            Choose(rv.CB_Bank, bank)
            Click(rv.B_Add)
            rv.CB_Print_A4.Checked = True
            printed(client, rv.B_Save_Close)

            Dim pv As Frm_Accounts_Client_Payment_Voucher = OpenPaymentVoucher(cid, client)
            Forms.Frm_Main.NewPaymentVoucherToolStripMenuItem.PerformClick()
            Dialogs.Pump()
            PickInLookUp(supplier)
            Dim spv As Frm_Accounts_Supplier_Payment = Application.OpenForms.OfType(Of Frm_Accounts_Supplier_Payment).Single()
            spv.CB_Print_Receipt.Checked = False
            Forms.Frm_Main.ExpensePaymentNewPVToolStripMenuItem.PerformClick()
            Dialogs.Pump()
            PickInLookUp(expense)
            Dim epv As Frm_Accounts_Other_Payment = Application.OpenForms.OfType(Of Frm_Accounts_Other_Payment).Single()
            epv.CB_Print_Receipt.Checked = False
            ' The three payment vouchers name these controls alike.
            For Each voucher As Form In {CType(pv, Form), spv, epv}
                Dim box As Func(Of String, Control) = Function(n) voucher.Controls.Find(n, True).Single()
                CType(box("RB_Cashier"), RadioButton).Checked = True
                CType(box("RB_Cash"), RadioButton).Checked = True
                box("T_AMOUNT_usd").Text = "60"
                Click(box("B_Add"))
                CType(box("RB_Bank_Account"), RadioButton).Checked = True
                Choose(CType(box("CB_Account"), ComboBox), account)
                box("T_AMOUNT_usd").Text = "40"
                Click(box("B_Add"))
                CType(box("CB_Print_A4"), CheckBox).Checked = True
                printed(If(voucher Is pv, client, If(voucher Is spv, supplier, expense)), box("B_Save_Close"))
            Next
        End Using
        Assert.Equal({"One Hundred Fifty", "One Hundred", "One Hundred", "One Hundred"}, words.ToArray())
    End Sub

    ''' <summary>
    ''' Clients keeping 995 balances: a receipt voucher 995 of 120 cash and 30 by cheque, saved with SEND SMS and
    ''' printed A4, prints 150 (the SMS had added the cheque again: 180); reprinted from its Re-Print menu it writes 150 in
    ''' words (they left out the cheque), and the e-mail button of each print, new and reprinted, mails the client (no
    ''' address was handed to them).
    ''' </summary>
    <Fact>
    Public Sub Receipt_voucher_995_prints_its_whole_amount_once_and_mails_it()
        Login()
        Dim client As String = Unique("RV995 CLIENT"), bank As String = Unique("RV995 BANK")
        Dim cid As String = NewClient(client, "1000")
        Dim address As String = Guid.NewGuid().ToString("N").Substring(0, 10) & "@client.example"
        Table("update Clients set Email=@p1 where ID=@p0", cid, address)
        Table("insert into Setup_Bank (Bank) values (@p0)", bank)
        Dim main As Frm_Main = Forms.Frm_Main
        Dim kept As String = main.Client995
        main.Client995 = "1"
        Try
            Using d As New Dialogs With {.Answer = DialogResult.Yes}
                main.NewReceiptVoucherToolStripMenuItem.PerformClick()
                Dialogs.Pump()
                PickInLookUp(client)
                Dim rv As Frm_Accounts_Client_Receipt_Voucher_995 = Application.OpenForms.OfType(Of Frm_Accounts_Client_Receipt_Voucher_995).Single()
                rv.RB_Cash.Checked = True
                rv.T_AMOUNT_usd.Text = "120"
                Click(rv.B_Add)
                rv.RB_Cheque.Checked = True
                rv.T_AMOUNT_usd.Text = "30"
                rv.T_ChequeNum.Text = "100301"
                Choose(rv.CB_Bank, bank)
                Click(rv.B_Add)
                rv.CB_Print.Checked = False
                rv.CB_Print_A4.Checked = True
                rv.CB_Send_SMS.Checked = True
                ' A special order's down payment takes the highest receipt number plus one, apart from the vouchers' sequence:
                ' the sequence skips a number taken so, for this voucher's number to be its own when reprinted.
                Do While CInt(Scalar("select count(*) from Client_Payment_Details where Receipt_Number = (select max(ID) + 1 from Client_Payment_Ref_Number)")) > 0
                    Table("insert into Client_Payment_Ref_Number (Dummy_Field) values ('')")
                Loop
                Click(rv.B_Save_Close)
                main.Invoice_Directory = Path.Combine(Path.GetTempPath(), "rv995-" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
                Click(Application.OpenForms.OfType(Of Frm_Print_RV_A4_Dynamic).Single().B_Email)
                ClosePrints()
                Dim number As String = Scalar("select Receipt_Number from Client_Payment_Details where C_ID=@p0", cid).ToString
                Assert.Equal(150D, CDec(Scalar("select Total_USD from Z_Receipt_Manager where C_ID=@p0", cid)))

                main.RePrintReceiptVoucherToolStripMenuItem.PerformClick()
                Dialogs.Pump()
                ' The receipt look-up opens the one receipt its search finds.
                Dim lookUp As Frm_Lookup_RV = Application.OpenForms.OfType(Of Frm_Lookup_RV).Single()
                lookUp.T_Receipt_Number.Text = number
                Click(lookUp.B_Search)
                rv = Application.OpenForms.OfType(Of Frm_Accounts_Client_Receipt_Voucher_995).Single()
                rv.CB_Print.Checked = False
                rv.CB_Print_A4.Checked = True
                rv.CB_Send_SMS.Checked = False
                Click(rv.B_Save_Close)
                Assert.StartsWith("One Hundred Fifty ", Scalar("select Invoice_txt from Z_Receipt_Manager where C_ID=@p0", cid).ToString)
                Click(Application.OpenForms.OfType(Of Frm_Print_RV_A4_Dynamic).Single().B_Email)
                ClosePrints()
                Assert.Equal(2, CInt(Scalar("select count(*) from Email_Logging where Email_To=@p0", address)))
                ' The subject begins with the shop's name (the seed's License Name).
                Assert.StartsWith("SyriLix - Receipt Voucher", Scalar("select Subject from Email_Logging where Email_To=@p0", address).ToString)
            End Using
        Finally
            main.Client995 = kept
        End Try
    End Sub

    ''' <summary>
    ''' A client, a supplier and an expense payment voucher and a receipt voucher reprinted A4 through their Re-Print
    ''' menus' look-ups print the voucher's date as its entry date (the reprint handed the print no entry date, so it printed
    ''' 01/01/1900); the client payment voucher's print mails it to the client (it was handed no address).
    ''' </summary>
    <Fact>
    Public Sub Payment_vouchers_reprinted_print_their_date()
        Login()
        Dim number As Integer = 700000 + New Random().Next(99999) * 4
        Dim bank As String = Scalar("insert into Setup_Accounts (Account, Balance, Delete_Flag) values (@p0, '0', '0'); select scope_identity()", Unique("REPRINT BANK")).ToString
        Dim client As String = NewClient(Unique("REPRINT CLIENT"), "0")
        Dim address As String = Guid.NewGuid().ToString("N").Substring(0, 10) & "@client.example"
        Table("update Clients set Email=@p1 where ID=@p0", client, address)
        Dim payees As String() = {client, NewSupplier(Unique("REPRINT SUPP")), Scalar("insert into Other_Accounts (Name, Account_Balance, Delete_Flag) values (@p0, '0', '0'); select scope_identity()", Unique("REPRINT ACC")).ToString, client}
        Dim details As String() = {"Client_PV_Details (C_ID", "Supplier_Payment_Details (S_ID", "Expense_Payment_Details (S_ID", "Client_Payment_Details (C_ID"}
        For i As Integer = 0 To 3
            Table("insert into " & details(i) & ", Receipt_Number, Entry_Date, Value_Date, Amount_USD, Amount_LBP, Rate, Total_Amount, Payment_Type, A_ID, Delete_Flag) values (@p0, @p1, @p2, @p3, 25, 0, 1, 25, 'Cash', @p4, '0')", payees(i), number + i, Now, Today, bank)
        Next
        Table("update Supplier_Payment_Details set Amount_Gold=0 where Receipt_Number=@p0", number + 1)
        Dim isVoucher As Func(Of Form, Boolean) = Function(f) TypeOf f Is Frm_Accounts_Client_Payment_Voucher OrElse TypeOf f Is Frm_Accounts_Supplier_Payment OrElse TypeOf f Is Frm_Accounts_Other_Payment OrElse TypeOf f Is Frm_Accounts_Client_Receipt_Voucher
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(isVoucher).ToList() : f.Close() : Next
        Dim dates As New List(Of Date)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim main As Frm_Main = Forms.Frm_Main
            Dim menus As ToolStripMenuItem() = {main.RePrintPaymentVoucherToolStripMenuItem, main.RePrintPaymentVoucherToolStripMenuItem1, main.RePrintPVToolStripMenuItem, main.RePrintReceiptVoucherToolStripMenuItem}
            For i As Integer = 0 To 3
                menus(i).PerformClick()
                Dialogs.Pump()
                If i = 3 Then
                    ' The receipt look-up opens the one receipt its search finds.
                    Dim rvLookUp As Frm_Lookup_RV = Application.OpenForms.OfType(Of Frm_Lookup_RV).Single()
                    rvLookUp.T_Receipt_Number.Text = CStr(number + i)
                    Click(rvLookUp.B_Search)
                Else
                    Dim lookUp As Form = Application.OpenForms.Cast(Of Form).Single(Function(f) TypeOf f Is Frm_LookUp_Client_PV OrElse TypeOf f Is Frm_Lookup_PV)
                    lookUp.Controls.Find("T_Payment_Number", True).Single().Text = CStr(number + i)
                    Click(lookUp.Controls.Find("Button2", True).Single())
                    Dim found As DataGridView = CType(lookUp.Controls.Find("DG", True).Single(), DataGridView)
                    found.Rows(0).Selected = True
                    Raise(lookUp, "DG_CellContentClick", New DataGridViewCellEventArgs(0, 0))
                End If
                Dialogs.Pump()
                Dim voucher As Form = Application.OpenForms.Cast(Of Form).Single(isVoucher)
                CType(voucher.Controls.Find("CB_Print_Receipt", True).Single(), CheckBox).Checked = False
                CType(voucher.Controls.Find("CB_Print_A4", True).Single(), CheckBox).Checked = True
                Click(voucher.Controls.Find("B_Save_Close", True).Single())
                If i = 0 Then
                    main.Invoice_Directory = Path.Combine(Path.GetTempPath(), "pv-mail-" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
                    Click(Application.OpenForms.OfType(Of Frm_Print_Client_PV_A4).Single().B_Email)
                End If
                ClosePrints()
                dates.Add(CDate(Scalar("select Entry_Date from Z_Receipt_Manager where PV_id=@p0 or RV_id=@p0", number + i)).Date)
            Next
        End Using
        Assert.Equal({Today, Today, Today, Today}, dates.ToArray())
        Assert.Equal(1, CInt(Scalar("select count(*) from Email_Logging where Email_To=@p0", address)))
    End Sub

    ''' <summary>A new payment voucher for the client (balance 100), as the menu's look-up fills it, with its prints unticked.</summary>
    Private Shared Function OpenPaymentVoucher(id As String, name As String) As Frm_Accounts_Client_Payment_Voucher
        Dim pv As New Frm_Accounts_Client_Payment_Voucher With {.RECEIVER = "NEW"}
        pv.Show()
        Dialogs.Pump()
        pv.T_C_ID.Text = id
        pv.T_NAME.Text = name
        pv.T_Account_USD.Text = "100"
        pv.CB_Print_Receipt.Checked = False
        pv.CB_Print_A4.Checked = False
        Return pv
    End Function

    ''' <summary>A new receipt voucher for the client, as the menu's look-up fills it, with its prints unticked.</summary>
    Private Shared Function OpenReceiptVoucher(id As String, name As String) As Frm_Accounts_Client_Receipt_Voucher
        Dim rv As New Frm_Accounts_Client_Receipt_Voucher With {.RECEIVER = "NEW"}
        rv.Show()
        Dialogs.Pump()
        rv.T_C_ID.Text = id
        rv.T_Client_NAME.Text = name
        rv.CB_Print_A4.Checked = False
        rv.CB_Print_Receipt.Checked = False
        Return rv
    End Function

    ''' <summary>Revokes the listed voucher lines of the named account in Adjustments RV / PV (menu), of the kind its option picks.</summary>
    Private Shared Sub RevokeVouchers(kind As Func(Of Frm_Operations_Adjustment_RV_PV, RadioButton), name As String, lines As Integer)
        Forms.Frm_Main.AdjustmentRCPVGoldPurchaseToolStripMenuItem.PerformClick()
        Dialogs.Pump()
        Dim adj As Frm_Operations_Adjustment_RV_PV = Application.OpenForms.OfType(Of Frm_Operations_Adjustment_RV_PV).Single()
        kind(adj).Checked = True
        adj.T_Name.Text = name
        Click(adj.B_Search)
        For i As Integer = 1 To lines
            adj.DG.ClearSelection()
            adj.DG.Rows(0).Selected = True
            Raise(adj, "DG_CellContentClick", New DataGridViewCellEventArgs(0, 0))
            Dialogs.Pump()
        Next
        Assert.Empty(adj.DG.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow))
        adj.Close()
    End Sub

    ''' <summary>Opens Setup Funds as its menu item does, on its summary page.</summary>
    Private Shared Function OpenFunds() As Frm_Setup_Funds
        Dim funds As New Frm_Setup_Funds
        funds.Show()
        Dialogs.Pump()
        Return funds
    End Function

    ''' <summary>A Safe Balance Adjustment of the main fund on its page (the option, amount and note given), then back to the summary.</summary>
    Private Shared Sub AdjustSafe(funds As Frm_Setup_Funds, choice As RadioButton, amount As String, note As String)
        Click(funds.B_Safe_Balance_Adjustment)
        funds.RB_Main_Fund.Checked = True
        choice.Checked = True
        funds.T_Adjustment_Amount.Text = amount
        funds.T_Notes_Adjustment.Text = note
        Click(funds.Button9)
        Click(funds.Button4)
    End Sub

    ''' <summary>An employee paid a monthly salary of 1200 into an expense account of its own; returns the account's ID.</summary>
    Private Shared Function NewEmployee(first As String) As String
        Dim acc As String = Scalar("insert into Other_Accounts (Name, Account_Balance, Delete_Flag) values (@p0, '0', '0'); select scope_identity()", Unique("SALARY ACC")).ToString
        Table("insert into Users (User_Name, First_Name, Last_Name, SSN, Job_Title, Email, Phone_Number, Basic_Salary, Rate_Hour, Hour_Month, Overtime_Flag, Overtime_Rate_Hour, Generate_Salary_Flag, A_ID, Delete_Flag) values (@p0, @p0, 'T', '1', 'Seller', 'e@x.example', '70000000', '1200', '0', '160', '0', '0', '1', @p1, '0')", first, acc)
        Return acc
    End Function
End Class
