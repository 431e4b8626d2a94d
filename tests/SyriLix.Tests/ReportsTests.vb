Imports System.IO

''' <summary>
''' Vouchers, statements, purchases, adjustments, day management, payroll,
''' sales reports, SMS, e-mail and Rappaport forms, and the dashboard behind the P&amp;L and cash prints.
''' </summary>
<Collection("Program")>
Public Class ReportsTests
    Private ReadOnly fixture As ProgramFixture

    Public Sub New(fixture As ProgramFixture)
        Me.fixture = fixture
    End Sub

    ''' <summary>Closes a look-up another test left open or hidden, so the next form's look-up loads its own list.</summary>
    Private Shared Sub CloseLookUps()
        For Each f As Frm_LookUp In Application.OpenForms.OfType(Of Frm_LookUp).ToList() : f.Close() : Next
    End Sub

    ''' <summary>Clicks an export button whose handler ends opening the export folder: Mono has no program to open it with.</summary>
    Private Shared Sub ClickExport(button As Control)
        Try
            Click(button)
        Catch ex As Reflection.TargetInvocationException When TypeOf ex.InnerException Is ComponentModel.Win32Exception
            Dialogs.Pump()
        End Try
    End Sub

    Private Shared Function Rows(grid As DataGridView) As IEnumerable(Of DataGridViewRow)
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow)
    End Function

    ''' <summary>The dashboard's cash total is the day's cash receipts; its P&amp;L print lists its figures.</summary>
    <Fact>
    Public Sub Dashboard_totals_todays_cash_and_prints_PandL()
        Login()
        Using d As New Dialogs
            Dim dash As Frm_Dashboard = Forms.Frm_Dashboard
            dash.Show()
            Dialogs.Pump()
            Dim expected As Object = Scalar("select Sum(Amount_USD) from Client_Payment_Details where Delete_Flag='0' and Cancel_Flag is null and upper(Payment_Type)='CASH' and Entry_Date between @p0 and @p1", Today, Today.AddDays(1).AddSeconds(-1))
            Assert.Equal(If(IsDBNull(expected), 0D, Math.Round(CDec(expected), 2)), CDec(dash.T_Total_USD_Cash.Text))
            Dim before As List(Of Frm_Print_PandL) = Application.OpenForms.OfType(Of Frm_Print_PandL).ToList()
            Click(dash.B_PandL)
            Dim pl As Frm_Print_PandL = Application.OpenForms.OfType(Of Frm_Print_PandL).Except(before).Single()
            Assert.NotEmpty(pl.CrystalReportViewer1.Controls)
            pl.Close()
            dash.Hide()
            Assert.Empty(d.Shown)
        End Using
    End Sub

    ''' <summary>The dashboard's cash report print opens with its totals (its payment grid has no blank new row).</summary>
    <Fact>
    Public Sub Dashboard_prints_the_cash_report()
        Login()
        Using d As New Dialogs
            Dim dash As Frm_Dashboard = Forms.Frm_Dashboard
            dash.Show()
            Dialogs.Pump()
            Click(dash.B_Cash_Report)
            Dim cash As Frm_Print_Cash_Dashboard = Application.OpenForms.OfType(Of Frm_Print_Cash_Dashboard).Single()
            Dim totals As TabPage = CType(cash.CrystalReportViewer1.Controls(0), TabControl).TabPages.Cast(Of TabPage).Single(Function(p) p.Text = "Cash_Dashboard")
            Assert.Equal(dash.T_Total_USD_Cash.Text, CType(CType(totals.Controls(0), DataGridView).DataSource, DataView)(0)("T_Total_USD_Cash").ToString)
            cash.Close()
            dash.Hide()
            Assert.Empty(d.Shown)
        End Using
    End Sub

    ''' <summary>
    ''' The inventory audit log with pictures lists a piece's intake line with its picture column; its print takes
    ''' the listed line.
    ''' </summary>
    <Fact>
    Public Sub audit_log_with_pictures_lists_and_prints_the_intake()
        Login()
        Using d As New Dialogs
            Dim barcode As String = IntakeGoldItem(d, "2", "10")
            Dim log As Frm_Reports_Inventory_Audit_Log = Forms.Frm_Reports_Inventory_Audit_Log
            log.Show()
            Dialogs.Pump()
            log.T_S_REF_NUMBER.Text = barcode
            log.CB_With_Images.Checked = True
            Click(log.B_Load)
            Assert.IsType(Of DataGridViewImageColumn)(log.DG.Columns(0))
            Assert.Equal(barcode, Rows(log.DG).Single().Cells("Barcode").Value.ToString)
            Click(log.B_Print_Report)
            Dim pr As Frm_Print_Audit_Log_With_Images = Application.OpenForms.OfType(Of Frm_Print_Audit_Log_With_Images).Single()
            Dim view As DataView = CType(CType(pr.CrystalReportViewer1.Controls(0), DataGridView).DataSource, DataView)
            Assert.Equal({barcode}, view.Cast(Of DataRowView).Select(Function(r) r("Barcode").ToString).ToArray())
            pr.Close()
            log.Close()
            Assert.Empty(d.Shown.Except({"Item Added successfully"}))
        End Using
    End Sub

    ''' <summary>
    ''' On the inventory report, Load To Export Odoo after Load Inventory Report lists a piece with its unit price, and
    ''' Export Odoo writes it.
    ''' </summary>
    <Fact>
    Public Sub inventory_report_exports_to_odoo_after_the_report()
        Login()
        Using d As New Dialogs
            Dim barcode As String = IntakeGoldItem(d, "3", "10")
            d.Shown.Clear()
            Dim rep As Frm_Reports_Inventory_New = Forms.Frm_Reports_Inventory_New
            rep.Show()
            Dialogs.Pump()
            rep.T_S_REF_NUMBER.Text = barcode
            Click(rep.B_Load_Inv_Report)
            Click(rep.B_Load_To_Export_Odoo)
            Assert.NotEqual("", Rows(rep.DG).Single(Function(r) r.Cells("Barcode").Value.ToString = barcode).Cells("Unit Price USD").Value.ToString)
            ClickExport(rep.B_Export_Odoo)
            Assert.Equal({"Export Successfully Done."}, d.Shown.ToArray())
            rep.Close()
            Assert.Contains(Directory.GetFiles(Forms.Frm_Main.Export_CSV_Directory, "Stock_Odoo_*.csv").Select(Function(f) File.ReadAllText(f)), Function(t) t.Contains(barcode))
        End Using
    End Sub

    ''' <summary>
    ''' The inventory report's Export QuickBooks writes a listed piece's total cost under Purchase Cost and leaves
    ''' Price / Rate Includes Tax empty.
    ''' </summary>
    <Fact>
    Public Sub inventory_report_quickbooks_export_writes_the_cost_under_purchase_cost()
        Login()
        Using d As New Dialogs
            Dim barcode As String = IntakeGoldItem(d, "3", "10")
            d.Shown.Clear()
            Dim rep As Frm_Reports_Inventory_New = Forms.Frm_Reports_Inventory_New
            rep.Show()
            Dialogs.Pump()
            rep.T_S_REF_NUMBER.Text = barcode
            Click(rep.B_Load_Inv_Report)
            Dim cost As String = rep.DG.Item("Total Cost", 0).Value.ToString
            Assert.NotEqual("", cost)
            ClickExport(rep.B_Export2)
            Assert.Equal("Export Successfully Done.", d.Shown.First())
            rep.Close()
            Dim fields As String() = Directory.GetFiles(Forms.Frm_Main.Export_CSV_Directory, "Inventory_*.csv").SelectMany(Function(f) File.ReadAllLines(f)).Single(Function(l) l.Contains("," & barcode & ",")).Split(","c)
            Assert.Equal({"", cost}, {fields(6), fields(9)})
        End Using
    End Sub

    ''' <summary>
    ''' The inventory report's category per price range puts a secondary-currency piece in the band of its selling
    ''' price: its labour goes through the selling rate in the margin as in the price it is taken on.
    ''' </summary>
    <Fact>
    Public Sub inventory_report_bands_a_secondary_currency_piece_by_its_converted_price()
        Login()
        Using d As New Dialogs
            Dim barcode As String = IntakeGoldItem(d, "1", "10")
            d.Shown.Clear()
            Table("update Inventory set Secondary_Currency_Flag='1', G_Labor_Selling_Fixed=0, G_Loss=0, G_Margin_Profit=10 where Barcode=@p0", barcode)
            ' 10 a gram at 100 is 1000, and the gram of 18K under 90: 1100 to 1199 with 10 % on it all, under 1100 with
            ' 10 % taken on the labour of 10 unconverted.
            Dim bands As String() = {Unique("BAND"), Unique("BAND")}
            Table("insert into Setup_Price_Range (From_Value, To_Value, [Range]) values (1100, 1299, @p0)", bands(0))
            Table("insert into Setup_Price_Range (From_Value, To_Value, [Range]) values (1000, 1099.99, @p0)", bands(1))
            Dim main As Frm_Main = Forms.Frm_Main
            Dim kept As String() = {main.Currency_Control, main.LBP_RATE_SELL}
            main.Currency_Control = "Multiply"
            main.LBP_RATE_SELL = "100"
            Try
                Dim f As New Frm_Reports_Inventory_New()
                Assert.Empty(OpenForm(f))
                f.T_S_REF_NUMBER.Text = barcode
                f.Button9.PerformClick()
                Assert.Equal({bands(0)}, Rows(f.DG).Select(Function(r) r.Cells("Range").Value.ToString).Where(Function(b) bands.Contains(b)).ToArray())
                f.Close()
            Finally
                main.Currency_Control = kept(0)
                main.LBP_RATE_SELL = kept(1)
                Table("delete from Setup_Price_Range where [Range] in (@p0, @p1)", bands(0), bands(1))
            End Try
            Assert.Empty(d.Shown)
        End Using
    End Sub

    ''' <summary>
    ''' The same for a secondary-currency bulk item, which the category per price range bands by its unit price.
    ''' </summary>
    <Fact>
    Public Sub inventory_report_bands_a_secondary_currency_bulk_item_by_its_converted_price()
        Login()
        Using d As New Dialogs
            Dim barcode As String = IntakeGoldItem(d, "1", "10")
            d.Shown.Clear()
            Table("update Inventory set G_Item_Type='Bulk', Secondary_Currency_Flag='1', G_Labor_Selling_Fixed=0, G_Loss=0, G_Margin_Profit=10 where Barcode=@p0", barcode)
            ' As for the piece: 1100 to 1199 with 10 % on the converted labour, under 1100 with it on the labour of 10.
            Dim bands As String() = {Unique("BAND"), Unique("BAND")}
            Table("insert into Setup_Price_Range (From_Value, To_Value, [Range]) values (1100, 1299, @p0)", bands(0))
            Table("insert into Setup_Price_Range (From_Value, To_Value, [Range]) values (1000, 1099.99, @p0)", bands(1))
            Dim main As Frm_Main = Forms.Frm_Main
            Dim kept As String() = {main.Currency_Control, main.LBP_RATE_SELL}
            main.Currency_Control = "Multiply"
            main.LBP_RATE_SELL = "100"
            Try
                Dim f As New Frm_Reports_Inventory_New()
                Assert.Empty(OpenForm(f))
                f.T_S_REF_NUMBER.Text = barcode
                f.Button9.PerformClick()
                Assert.Equal({bands(0)}, Rows(f.DG).Select(Function(r) r.Cells("Range").Value.ToString).Where(Function(b) bands.Contains(b)).ToArray())
                f.Close()
            Finally
                main.Currency_Control = kept(0)
                main.LBP_RATE_SELL = kept(1)
                Table("delete from Setup_Price_Range where [Range] in (@p0, @p1)", bands(0), bands(1))
            End Try
            Assert.Empty(d.Shown)
        End Using
    End Sub

    ''' <summary>The inventory report's category summary with a size counts only the Gold PO pieces of that size.</summary>
    <Fact>
    Public Sub inventory_category_summary_counts_gold_po_pieces_of_the_size_asked_for()
        Login()
        Using d As New Dialogs
            Dim barcodes As String() = {IntakeGoldItem(d, "2", "10"), IntakeGoldItem(d, "3", "10")}
            d.Shown.Clear()
            Dim category As String = Scalar("select Category from Inventory where Barcode=@p0", barcodes(0)).ToString
            Table("update Inventory set Inventory_Type='Gold PO', Category=@p0, G_Loss=0, G_Size=case Barcode when @p1 then '7' else '9' end where Barcode in (@p1, @p2)", category, barcodes(0), barcodes(1))
            Dim f As New Frm_Reports_Inventory_New()
            Assert.Empty(OpenForm(f))
            f.T_S_SIZE.Text = "7"
            f.Button7.PerformClick()
            Dim row As DataGridViewRow = Rows(f.DG).Single(Function(r) r.Cells("Category").Value.ToString = category)
            Assert.Equal({1D, 2D}, {CDec(row.Cells("TotalCount").Value), CDec(row.Cells("TotalWeight").Value)})
            f.Close()
            Assert.Empty(d.Shown)
        End Using
    End Sub

    ''' <summary>
    ''' Load Inventory Report counts a piece's pending consignment line once, under its own order, when another
    ''' consignment order bears the same date.
    ''' </summary>
    <Fact>
    Public Sub inventory_report_counts_a_consignment_line_under_its_own_order_only()
        Login()
        Using d As New Dialogs
            Dim barcode As String = IntakeGoldItem(d, "2", "10")
            d.Shown.Clear()
            Dim at As New DateTime(2001, 2, 3, 4, 5, 6)
            Dim order As Decimal = CDec(Scalar("select isnull(max(O_ID), 0) + 1 from Consignment_Main"))
            For Each o As Decimal In {order, order + 1}
                Table("insert into Consignment_Main (O_ID, O_Date, O_Status, Delete_Flag) values (@p0, @p1, '1', '0')", o, at)
            Next
            Table("insert into Consignment_Details (O_ID, Entry_Date, Stock_ID, Barcode, Qty, Status, Delete_Flag) values (@p0, @p1, (select ID from Inventory where Barcode=@p2), @p2, 1, 'Pending', '0')", order, at, barcode)
            Try
                Dim f As New Frm_Reports_Inventory_New()
                Assert.Empty(OpenForm(f))
                f.T_S_REF_NUMBER.Text = barcode
                f.B_Load_Inv_Report.PerformClick()
                Assert.Equal(1D, CDec(f.DG.Item("Cons_Qty", 0).Value))
                f.Close()
            Finally
                Table("delete from Consignment_Details where O_ID=@p0 and Barcode=@p1", order, barcode)
                Table("delete from Consignment_Main where O_ID in (@p0, @p1) and O_Date=@p2", order, order + 1, at)
            End Try
            Assert.Empty(d.Shown)
        End Using
    End Sub

    ''' <summary>The inventory report's Load To Export Odoo lists a primary-currency piece under Primary and not under Secondary.</summary>
    <Fact>
    Public Sub inventory_report_odoo_list_keeps_a_piece_to_its_currency()
        Login()
        Using d As New Dialogs
            Dim barcode As String = IntakeGoldItem(d, "3", "10")
            d.Shown.Clear()
            Dim f As New Frm_Reports_Inventory_New()
            Assert.Empty(OpenForm(f))
            f.T_S_REF_NUMBER.Text = barcode
            f.RB_Curr_Prim.Checked = True
            f.B_Load_To_Export_Odoo.PerformClick()
            Assert.Equal({barcode}, Rows(f.DG).Select(Function(r) r.Cells("Barcode").Value.ToString).ToArray())
            f.RB_Curr_Sec.Checked = True
            f.B_Load_To_Export_Odoo.PerformClick()
            Assert.Empty(Rows(f.DG))
            f.Close()
            Assert.Empty(d.Shown)
        End Using
    End Sub

    ''' <summary>The gems inventory's Produced Items Stones lists the stones by type and name with their carat total.</summary>
    <Fact>
    Public Sub gems_inventory_lists_produced_stones()
        Login()
        Dim gems As Frm_Reports_Gem_Inventory = Forms.Frm_Reports_Gem_Inventory
        gems.Show()
        Dialogs.Pump()
        Click(gems.B_Produced_Items_Stones)
        Assert.Equal({"Stone_Type", "Stone_Name", "Total Carat"}, gems.DG.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name).ToArray())
        Assert.Equal("N2", gems.DG.Columns("Total Carat").DefaultCellStyle.Format)
        gems.Close()
    End Sub

    ''' <summary>
    ''' The gems inventory's Load Other Stock, and its Load Report with the pictures kept in the database, list a
    ''' loose stone with its barcode shown and total its carats and its cost (carats x cost per carat).
    ''' </summary>
    <Fact>
    Public Sub gems_inventory_other_stock_totals_a_loose_stone()
        Login()
        Dim barcode As String = "ST" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper
        Dim category As String = NewCategory(Unique("DIAM"), "D" & barcode)
        Table("insert into Stones_Inventory (S_ID, Entry_Date, Barcode, Carat, Cut, Clarity, Color, Ct_Id, Description, Stone_Type, Stones_Qty, Qty, Purchase_Price_Carat_After_Discount, Selling_Price_Carat_After_Discount, Certificate_Flag, Delete_Flag, Warehouse, Sell_Stone_Per_Piece, Secondary_Currency_Flag) values (@p0, @p1, @p2, 1.25, 'round', 'VS1', 'G', @p3, 'LOOSE DIAMOND', 'Diamond', 1, 1, 900, 1500, '0', '0', 'MAIN', '0', '0')", NewSupplier(Unique("GEM SUPP")), Now, barcode, category)
        Dim gems As Frm_Reports_Gem_Inventory = Forms.Frm_Reports_Gem_Inventory
        gems.Show()
        Dialogs.Pump()
        gems.T_S_REF_NUMBER.Text = barcode
        Click(gems.Button1)
        Assert.True(gems.DG.Columns("Barcode").Visible)
        Assert.Equal(barcode, Rows(gems.DG).Single().Cells("Barcode").Value.ToString)
        Assert.Equal({1.25D, 1125D}, {CDec(gems.T_Total_Carats.Text), CDec(gems.T_Total_Stones_Cost_Price.Text)})
        WithPicturesInDatabase(Sub() Click(gems.Button2))
        Assert.True(gems.DG.Columns("Barcode").Visible)
        Assert.Equal({1.25D, 1125D, 1875D}, {CDec(gems.T_Total_Carats.Text), CDec(gems.T_Total_Stones_Cost_Price.Text), CDec(gems.T_Total_Estimate_Selling.Text)})
        gems.Close()
    End Sub

    ''' <summary>
    ''' The gems inventory's Load Report of all quantities totals the stones after a per-piece stone listed first
    ''' with no stone count; that stone is left out of the totals and the user is told.
    ''' </summary>
    <Fact>
    Public Sub gems_inventory_totals_go_on_past_a_stone_without_a_count()
        Login()
        Dim description As String = Unique("TOTALS DIAMOND")
        Dim supplier As String = NewSupplier(Unique("GEM SUPP"))
        Dim category As String = NewCategory(Unique("DIAM"), "DT" & Guid.NewGuid().ToString("N").Substring(0, 4).ToUpper)
        Dim insert As String = "insert into Stones_Inventory (S_ID, Entry_Date, Barcode, Carat, Cut, Clarity, Color, Ct_Id, Description, Stone_Type, Stones_Qty, Qty, Purchase_Price_Carat_After_Discount, Selling_Price_Carat_After_Discount, Certificate_Flag, Delete_Flag, Warehouse, Sell_Stone_Per_Piece, Secondary_Currency_Flag) values (@p0, @p1, @p2, @p3, @p4, 'VS1', 'G', @p5, @p6, 'Diamond', @p7, 1, 900, 1500, '0', '0', 'MAIN', @p8, '0')"
        Table(insert, supplier, Now, "SX" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper, 0.5D, "AAA", category, description, DBNull.Value, "1")
        Table(insert, supplier, Now, "SX" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper, 1.25D, "oval", category, description, 1, "0")
        Using d As New Dialogs
            Dim gems As Frm_Reports_Gem_Inventory = Forms.Frm_Reports_Gem_Inventory
            gems.Show()
            Dialogs.Pump()
            gems.T_Description.Text = description
            gems.RB_Qty_All.PerformClick()
            WithPicturesInDatabase(Sub() Click(gems.Button2))
            Assert.Equal(2, Rows(gems.DG).Count())
            Assert.Equal({1.25D, 1125D, 1875D}, {CDec(gems.T_Total_Carats.Text), CDec(gems.T_Total_Stones_Cost_Price.Text), CDec(gems.T_Total_Estimate_Selling.Text)})
            Assert.Equal({"Some rows could not be added to the totals."}, d.Shown.ToArray())
            gems.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The gems catalog's Load Report Based On Rapnet, and its Load Report with the pictures kept in the database,
    ''' list a loose stone with its barcode shown and its stone ID hidden.
    ''' </summary>
    <Fact>
    Public Sub gems_catalog_shows_the_stone_barcode()
        Login()
        Dim barcode As String = "SC" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper
        Table("insert into Stones_Inventory (S_ID, Entry_Date, Barcode, Carat, Cut, Clarity, Color, Ct_Id, Description, Stone_Type, Stones_Qty, Qty, Purchase_Price_Carat_After_Discount, Selling_Price_Carat_After_Discount, Certificate_Flag, Delete_Flag, Warehouse, Sell_Stone_Per_Piece, Secondary_Currency_Flag) values (@p0, @p1, @p2, 0.75, 'pear', 'SI1', 'H', @p3, 'CATALOG DIAMOND', 'Diamond', 1, 1, 800, 1200, '0', '0', 'MAIN', '0', '0')", NewSupplier(Unique("GEM SUPP")), Now, barcode, NewCategory(Unique("DIAM"), "D" & barcode))
        Dim catalog As Frm_Reports_Gems_Catalog = Forms.Frm_Reports_Gems_Catalog
        Assert.Empty(OpenForm(catalog))
        catalog.T_S_REF_NUMBER.Text = barcode
        For Each load As Action In {Sub() Click(catalog.Button1), Sub() WithPicturesInDatabase(Sub() Click(catalog.Button2))}
            load()
            Assert.Equal(barcode, Rows(catalog.DG).Single().Cells("Barcode").Value.ToString)
            Assert.True(catalog.DG.Columns("Barcode").Visible)
            Assert.False(catalog.DG.Columns("ID").Visible)
        Next
        catalog.Close()
    End Sub

    ''' <summary>
    ''' Customer 360 opened from the clients report (Client 360): Sales Details lists the client's sale; where cost
    ''' prices are not shown (Gen_Show_Cost_Price OFF) its Cost column is hidden.
    ''' </summary>
    <Fact>
    Public Sub Customer_360_sales_details_hide_the_cost_where_costs_are_not_shown()
        Login()
        Using d As New Dialogs
            Dim client As String = Unique("C360 COST")
            NewClient(client, "0")
            Dim barcode As String = IntakeGoldItem(d, "3", "10")
            SellForCash(d, client, barcode, False)
            Dim report As New Frm_Reports_Clients
            Assert.Empty(OpenForm(report))
            report.T_LookUp.Text = client
            Click(report.Button2)
            report.DG.ClearSelection()
            report.DG.Rows(0).Selected = True
            Dim main As Frm_Main = Forms.Frm_Main
            Dim kept As String = main.Gen_Show_Cost_Price
            main.Gen_Show_Cost_Price = "OFF"
            Try
                Click(report.B_Client_360)
                Dim c360 As Frm_Customer_360 = Application.OpenForms.OfType(Of Frm_Customer_360).Single(Function(f) f.Visible)
                ' One item bought and none returned: the average per item is the amount spent.
                Assert.Equal(c360.L_Total_Spent.Text.Replace("Total Amount Spent: ", "Average Amount Spent Per Item: "), c360.L_Avg_Spent.Text)
                Click(c360.B_SALES_DETAILS)
                Assert.Equal(barcode, c360.DG.Item("Barcode", 0).Value.ToString)
                Assert.False(c360.DG.Columns("Cost").Visible)
                c360.Close()
            Finally
                main.Gen_Show_Cost_Price = kept
            End Try
            report.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The clients report's Suggest Items for a client who bought and never returned anything opens the catalog
    ''' without an error.
    ''' </summary>
    <Fact>
    Public Sub suggest_items_for_a_client_without_returns_opens_the_catalog()
        Login()
        Using d As New Dialogs
            Dim client As String = Unique("SUGGEST CLIENT")
            NewClient(client, "0")
            SellForCash(d, client, IntakeGoldItem(d, "3", "10"), False)
            Dim report As New Frm_Reports_Clients
            Assert.Empty(OpenForm(report))
            report.T_LookUp.Text = client
            Click(report.Button2)
            report.DG.ClearSelection()
            report.DG.Rows(0).Selected = True
            Click(report.B_Suggest_Items)
            Assert.True(Forms.Frm_Reports_Inventory_Catalog.Visible)
            Forms.Frm_Reports_Inventory_Catalog.Close()
            report.Close()
        End Using
    End Sub

    ''' <summary>
    ''' A cash payment voucher from the cashier to a client: a line without an amount is refused; the saved
    ''' voucher raises the client's balance, writes the statement line and takes the amount out of the cashier.
    ''' </summary>
    <Fact>
    Public Sub client_payment_voucher_raises_the_balance_and_pays_from_the_cashier()
        Login()
        Dim name As String = Unique("PV CLIENT")
        Dim id As String = NewClient(name, "100")
        Dim cashier As Decimal = CDec(Scalar("select top 1 Cashier_Usd from Funds order by ID desc"))
        Using d As New Dialogs
            Dim pv As Frm_Accounts_Client_Payment_Voucher = Forms.Frm_Accounts_Client_Payment_Voucher
            pv.RECEIVER = "NEW"
            pv.Show()
            Dialogs.Pump()
            pv.T_C_ID.Text = id
            pv.T_NAME.Text = name
            pv.T_Account_USD.Text = "100"
            pv.RB_Cashier.Checked = True
            pv.RB_Cash.Checked = True
            pv.CB_Print_Receipt.Checked = False
            pv.CB_Print_A4.Checked = False
            Click(pv.B_Add)
            Assert.Equal({"Payment Amount is mandatory"}, d.Shown.ToArray())
            pv.T_AMOUNT_usd.Text = "60"
            Click(pv.B_Add)
            Click(pv.B_Save_Close)
            Assert.Equal(1, d.Shown.Count)
        End Using
        Assert.Equal(160D, CDec(Scalar("select Account_Balance from Clients where ID=@p0", id)))
        Dim st As DataRow = Table("select Debit, Balance_Before, Balance_After, Reference from Client_Statement where C_ID=@p0", id).Rows.Cast(Of DataRow).Single()
        Assert.Equal({60D, 100D, 160D}, {CDec(st("Debit")), CDec(st("Balance_Before")), CDec(st("Balance_After"))})
        Assert.Equal(cashier - 60D, CDec(Scalar("select top 1 Cashier_Usd from Funds order by ID desc")))
    End Sub

    ''' <summary>
    ''' A cash payment voucher from the cashier to a supplier (opened for the supplier as the purchase form's
    ''' Settle Payment opens it): a line without an amount is refused; saved, it lowers the supplier's balance and writes
    ''' the statement line.
    ''' </summary>
    <Fact>
    Public Sub supplier_payment_voucher_lowers_the_supplier_balance()
        Login()
        Dim name As String = Unique("PV SUPP")
        Dim id As String = NewSupplier(name)
        Table("update Suppliers set Account_Balance='300' where ID=@p0", id)
        Using d As New Dialogs
            Dim pv As Frm_Accounts_Supplier_Payment = Forms.Frm_Accounts_Supplier_Payment
            pv.T_NAME.Text = name
            pv.T_S_ID.Text = id
            pv.T_Account_USD.Text = "300"
            pv.T_Account_Gold.Text = "0"
            pv.RECEIVER = "NEW"
            pv.Show()
            Dialogs.Pump()
            pv.CB_Print_Receipt.Checked = False
            pv.CB_Print_A4.Checked = False
            pv.RB_Cashier.Checked = True
            pv.RB_Cash.Checked = True
            Click(pv.B_Add)
            Assert.Equal({"Payment Amount is mandatory"}, d.Shown.ToArray())
            pv.T_AMOUNT_usd.Text = "100"
            Click(pv.B_Add)
            Click(pv.B_Save_Close)
            Assert.Single(d.Shown)
        End Using
        Assert.Equal(200D, CDec(Scalar("select Account_Balance from Suppliers where ID=@p0", id)))
        Dim st As DataRow = Table("select Debit_Dollar, Balance_After_Dollar from Supplier_Statement where S_ID=@p0 and Reference='Payment Voucher'", id).Rows.Cast(Of DataRow).Single()
        Assert.Equal({100D, 200D}, {CDec(st("Debit_Dollar")), CDec(st("Balance_After_Dollar"))})
    End Sub

    ''' <summary>
    ''' The client statement (opened for a client as the clients report opens it) lists the client's movements
    ''' of the date range in order with their running balance; hidden lines drop out when excluded.
    ''' </summary>
    <Fact>
    Public Sub client_statement_lists_movements_with_running_balance()
        Login()
        Dim id As String = NewClient(Unique("ST CLIENT"), "30")
        Dim add As String = "insert into Client_Statement (C_ID, Entry_Date, Reference, R_ID, Debit, Credit, Balance_Before, Balance_After, Remarks, Hide) values (@p0, @p1, @p2, '1', @p3, @p4, @p5, @p6, '', @p7)"
        Table(add, id, CStr(Today.AddDays(-40)), "OLD", "10", "0", "0", "10", "0")
        Table(add, id, CStr(Now), "Sale", "50", "0", "10", "60", "0")
        Table(add, id, CStr(Now), "Receipt Voucher", "0", "30", "60", "30", "1")
        Dim st As New Frm_Accounts_Client_Statement
        st.Show()
        Dialogs.Pump()
        st.T_Client_ID.Text = id
        st.DTP_From.Value = Today.AddDays(-1)
        st.DTP_TO.Value = Today
        Click(st.B_Search)
        Assert.Equal({"Sale", "Receipt Voucher"}, Rows(st.DG).Select(Function(r) r.Cells("Reference").Value.ToString).ToArray())
        Assert.Equal({60D, 30D}, Rows(st.DG).Select(Function(r) CDec(r.Cells("BALANCE_AFTER").Value)).ToArray())
        st.CB_EXCLUDE.Checked = True
        Click(st.B_Search)
        Assert.Equal({"Sale"}, Rows(st.DG).Select(Function(r) r.Cells("Reference").Value.ToString).ToArray())
        st.Close()
    End Sub

    ''' <summary>
    ''' The clients report (the list the client statement is opened from) finds a client by name; its print takes the
    ''' client's mobile and e-mail, its export writes the client's line with the address.
    ''' </summary>
    <Fact>
    Public Sub clients_report_prints_and_exports_the_client()
        Login()
        Dim name As String = Unique("LIST CLIENT")
        Dim id As String = NewClient(name, "25")
        Dim mail As String = Guid.NewGuid().ToString("N").Substring(0, 10) & "@client.example"
        Table("update Clients set Email=@p1, Address='12 Gold Street' where ID=@p0", id, mail)
        Using d As New Dialogs
            Dim rep As New Frm_Reports_Clients
            rep.Show()
            Dialogs.Pump()
            rep.T_LookUp.Text = name
            Click(rep.Button2)
            Assert.Equal(id, Rows(rep.DG).Single().Cells("CLIENT ID").Value.ToString)
            Click(rep.B_Print_Report)
            Dim printed As DataRow = Table("select mobile, email from Z_Clients where Client_ID=@p0", id).Rows(0)
            Assert.Equal({"70000000", mail}, {printed("mobile").ToString, printed("email").ToString})
            For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name.StartsWith("Frm_Print_Clients")).ToList() : f.Close() : Next
            Click(rep.B_Export2)
            Assert.Equal({"Export Successfully Done."}, d.Shown.ToArray())
            Dim csv As String = Directory.GetFiles(Forms.Frm_Main.Export_CSV_Directory, "Clients_*.csv").Select(Function(f) File.ReadAllText(f)).First(Function(t) t.Contains(name))
            Assert.Contains(name & "," & id & ",," & mail & ",,70000000,,,12 Gold Street,", csv)
            rep.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The clients report's WhatsApp button opens the chat link of the selected client's number; its Send SMS sends
    ''' the typed text to the listed client's number through the SMS gateway (stand-in: its log holds it), as the shop's
    ''' first bulk send (batch 1).
    ''' </summary>
    <Fact>
    Public Sub clients_report_sends_an_sms_to_the_listed_client()
        Login()
        ' A shop's first bulk send (no batch number stored yet) is batch 1: the stored numbers are set aside meanwhile.
        Dim batches As DataTable = Table("select ID, Bulk_ID from Bulk_SMS_Details where Bulk_ID is not null")
        Table("update Bulk_SMS_Details set Bulk_ID=NULL")
        Dim name As String = Unique("SMS CLIENT")
        Dim mobile As String = "7" & (Now.Ticks Mod 10000000).ToString("0000000")
        Table("update Clients set Mobile=@p1 where ID=@p0", NewClient(name, "0"), mobile)
        Dim text As String = Unique("Our new collection is in")
        Using d As New Dialogs
            Try
                Dim rep As New Frm_Reports_Clients
                rep.Show()
                Dialogs.Pump()
                rep.T_LookUp.Text = name
                Click(rep.Button2)
                rep.CB_Send_SMS.Checked = True
                rep.T_SMS_Body.Text = text
                rep.DG.ClearSelection()
                rep.DG.Rows(0).Selected = True
                ClickExport(rep.PictureBox2) ' WhatsApp: the chat link is opened (Mono has no program to open it with)
                Choose(rep.CB_Sender_ID, rep.CB_Sender_ID.Items(0).ToString)
                Click(rep.Button1)
            Finally
                For Each r As DataRow In batches.Rows
                    Table("update Bulk_SMS_Details set Bulk_ID=@p1 where ID=@p0", r(0), r(1))
                Next
            End Try
            Assert.Equal({"SMS Sending in Progress...Press Ok and Wait"}, d.Shown.ToArray())
            Assert.Equal(1D, CDec(Scalar("select Bulk_ID from Bulk_SMS_Details where SMS_Body=@p0", text)))
        End Using
        Assert.Contains(vbTab & "961" & mobile & vbTab, File.ReadAllLines(Path.Combine(fixture.WorkFolder, "sms.log")).Single(Function(l) l.EndsWith(text)))
    End Sub

    ''' <summary>A purchase from a supplier (picked in the look-up the form opens) needs an amount; saved, it raises the supplier's balance.</summary>
    <Fact>
    Public Sub purchase_from_supplier_raises_the_supplier_balance()
        Login()
        Dim supplier As String = Unique("PUR SUPP")
        Dim id As String = NewSupplier(supplier)
        Dim note As String = Unique("PURCHASE")
        CloseLookUps()
        Using d As New Dialogs
            Dim po As Frm_Operations_Purchase_From_Supplier = NewPurchase(supplier)
            Assert.Equal(id, po.T_S_ID.Text)
            po.CB_Add_Funds.Checked = False
            po.T_Remarks.Text = note
            Click(po.B_Save)
            Assert.Equal({"Amount is mandatory"}, d.Shown.ToArray())
            po.T_AMOUNT_USD.Text = "300"
            Click(po.B_Save)
            Assert.Single(d.Shown)
            For Each f As Form In Application.OpenForms.OfType(Of Frm_Accounts_Supplier_Payment).ToList()
                f.Close() ' Settle Payment opened it; a later New Payment Voucher is refused while it is open
            Next
        End Using
        Assert.Equal(300D, CDec(Scalar("select Account_Balance from Suppliers where ID=@p0", id)))
        Assert.Equal(300D, CDec(Scalar("select Total from Supplier_Purchases where Remarks=@p0 and S_ID=@p1", note, id)))
        Assert.Equal(300D, CDec(Scalar("select Balance_After_Dollar from Supplier_Statement where S_ID=@p0 and Remarks=@p1", id, note)))
    End Sub

    ''' <summary>The supplier purchases report lists a supplier's purchase of the day and exports it; printed with none listed, it opens empty.</summary>
    <Fact>
    Public Sub supplier_purchases_report_exports_the_purchase()
        Login()
        Dim supplier As String = Unique("EXP SUPP")
        Dim note As String = Unique("BILL")
        Table("insert into Supplier_Purchases (E_ID, S_ID, Value_Date, Amount_USD, Amount_LBP, Gold_Amount, Rate, Total, Remarks, Delete_Flag, Modified_By) values (990001, @p0, @p1, 40, 0, 0, 1, 40, @p2, '0', 'ADMIN')", NewSupplier(supplier), Today, note)
        Using d As New Dialogs
            Dim rep As Frm_Reports_Supplier_Purchases = Forms.Frm_Reports_Supplier_Purchases
            rep.Show()
            Dialogs.Pump()
            rep.T_Supplier.Text = supplier
            rep.DTP_From.Value = Today
            rep.DTP_TO.Value = Today
            Click(rep.B_Load)
            Assert.Equal(note, Rows(rep.DG).Single().Cells("Remarks").Value.ToString)
            ClickExport(rep.B_Export2)
            Assert.Equal({"Export Successfully Done."}, d.Shown.ToArray())
            ' Print after a search of days with no purchase opens the empty report (it read the blank new row and threw).
            rep.DTP_From.Value = New Date(2002, 3, 4)
            rep.DTP_TO.Value = New Date(2002, 3, 4)
            Click(rep.B_Load)
            Click(rep.Button1)
            Assert.Equal(0, CInt(Scalar("select count(*) from Z_Expenses")))
            Forms.Frm_Print_Supplier_Purchases.Close()
            rep.Close()
        End Using
        Assert.Contains(Directory.GetFiles(Forms.Frm_Main.Export_CSV_Directory, "Supplier_Purchase_*.csv").Select(Function(f) File.ReadAllText(f)), Function(t) t.Contains("," & supplier & "," & Today.ToString("d")) AndAlso t.Contains(note))
    End Sub

    ''' <summary>The expenses report lists an expense of the day paid to an account and exports it.</summary>
    <Fact>
    Public Sub expenses_report_exports_the_expense()
        Login()
        Dim note As String = Unique("RENT")
        Dim acc As String = Scalar("insert into Other_Accounts (Name, Account_Balance, Delete_Flag) values (@p0, '0', '0'); select scope_identity()", Unique("LANDLORD")).ToString
        Table("insert into Expenses (E_ID, S_ID, Value_Date, Amount_USD, Amount_LBP, Rate, Total, Expense_Type, Remarks, Delete_Flag, Warehouse, Modified_By) values (990002, @p0, @p1, 70, 0, 1, 70, 'Rent', @p2, '0', 'MAIN', 'ADMIN')", acc, Today, note)
        Using d As New Dialogs
            Dim rep As Frm_Reports_Expenses = Forms.Frm_Reports_Expenses
            rep.Show()
            Dialogs.Pump()
            rep.DTP_From.Value = Today
            rep.DTP_TO.Value = Today
            Click(rep.B_Load)
            Assert.Equal(990002D, CDec(Rows(rep.DG).Single(Function(r) r.Cells("Remarks").Value.ToString = note).Cells("EXPENSE#").Value))
            ClickExport(rep.B_Export2)
            Assert.Equal({"Export Successfully Done."}, d.Shown.ToArray())
            rep.Close()
        End Using
        Assert.Contains(Directory.GetFiles(Forms.Frm_Main.Export_CSV_Directory, "Purchase_*.csv").Select(Function(f) File.ReadAllText(f)), Function(t) t.Contains("990002") AndAlso t.Contains(note))
    End Sub

    ''' <summary>
    ''' A money credit adjustment of a client picked in the look-up: without a reason it is refused; saved, it
    ''' lowers the balance, writes the statement line and the adjustment row.
    ''' </summary>
    <Fact>
    Public Sub client_adjustment_lowers_the_balance()
        Login()
        Dim name As String = Unique("ADJ CLIENT")
        Dim id As String = NewClient(name, "100")
        Dim reason As String = Unique("ADJUST")
        CloseLookUps()
        Using d As New Dialogs
            Dim adj As Frm_Operations_Adjustments_New = Forms.Frm_Operations_Adjustments_New
            adj.Show()
            Dialogs.Pump()
            Choose(adj.CB_Type, "Client - Money")
            Click(adj.BP_Load_Client)
            PickInLookUp(name)
            adj.RB_CR.Checked = True
            adj.T_Amount.Text = "30"
            Click(adj.B_Saveandclose)
            Assert.Equal({" Adjustment Reason is mandatory"}, d.Shown.ToArray())
            Assert.Equal(100D, CDec(Scalar("select Account_Balance from Clients where ID=@p0", id)))
            adj.T_Reason.Text = reason
            Click(adj.B_Saveandclose)
            Assert.Single(d.Shown)
        End Using
        Assert.Equal(70D, CDec(Scalar("select Account_Balance from Clients where ID=@p0", id)))
        Assert.Equal(70D, CDec(Scalar("select Balance_After from Client_Statement where C_ID=@p0 and Remarks=@p1", id, reason)))
        Assert.Equal(30D, CDec(Scalar("select Credit from Adjustments where Ref_ID=@p0 and Reason=@p1", id, reason)))
    End Sub

    ''' <summary>
    ''' Two client adjustments opened before either is saved each get their own adjustment id, on the adjustment row
    ''' and its statement line (both took the id that followed the highest when they opened, and saved the same one).
    ''' </summary>
    <Fact>
    Public Sub client_adjustments_opened_together_get_their_own_ids()
        Login()
        Dim name As String = Unique("ADJ TWICE")
        Dim id As String = NewClient(name, "100")
        Dim reasons As String() = {Unique("FIRST"), Unique("SECOND")}
        Using d As New Dialogs
            Dim adjs As Frm_Operations_Adjustments_New() = {New Frm_Operations_Adjustments_New, New Frm_Operations_Adjustments_New}
            For Each adj As Frm_Operations_Adjustments_New In adjs
                adj.Show()
            Next
            Dialogs.Pump()
            For i As Integer = 0 To 1
                Choose(adjs(i).CB_Type, "Client - Money")
                adjs(i).Ref_ID = id
                adjs(i).T_Name.Text = name
                adjs(i).RB_CR.Checked = True
                adjs(i).T_Amount.Text = "10"
                adjs(i).T_Reason.Text = reasons(i)
                Click(adjs(i).B_Saveandclose)
            Next
            Assert.Empty(d.Shown)
        End Using
        Dim ids As String() = reasons.Select(Function(r) Scalar("select A_ID from Adjustments where Reason=@p0", r).ToString).ToArray()
        Assert.NotEqual(ids(0), ids(1))
        Assert.Equal(ids, reasons.Select(Function(r) Scalar("select R_ID from Client_Statement where C_ID=@p0 and Remarks=@p1", id, r).ToString).ToArray())
        Assert.Equal(80D, CDec(Scalar("select Account_Balance from Clients where ID=@p0", id)))
    End Sub

    ''' <summary>
    ''' End Of Day from the main window's day menu is refused while a sales order of the day is open; with the
    ''' order closed it closes the day, records its summary, exports it (END_DAY_&lt;date&gt;.pdf in
    ''' C:\Backoffice\End_Day_Summary_Report\) and, with the summary SMS switched on, sends the summary by SMS
    ''' (gateway stand-in) and e-mail (SMTP stand-in) to the report list; Start Day then opens today as a new day (the
    ''' tests after it work in that day); the daily transactions form opens on it.
    ''' </summary>
    <Fact>
    Public Sub end_of_day_closes_the_day_and_start_day_opens_a_new_one()
        Login()
        Dim main As Frm_Main = Forms.Frm_Main
        Dim day As String = main.Operation_Day, order As String = main.Operation_Day_Order_ID
        Dim orderId As String = Scalar("insert into Order_Main (C_ID, O_Date, O_Status, Total, Operation_Day, Operation_Day_Order_ID, Shift_ID, I_ID, Delete_Flag) values (@p0, @p1, '0', 10, @p2, @p3, @p4, 0, '0'); select scope_identity()", NewClient(Unique("OPEN CLIENT"), "0"), CStr(Now), day, order, main.Shift_Id).ToString
        main.Load_Orders_Counter()
        Using d As New Dialogs
            main.MI_Start_Day.PerformClick()
            Dialogs.Pump()
            Dim eod As Frm_End_Of_Day = Application.OpenForms.OfType(Of Frm_End_Of_Day).Single()
            Click(eod.B_END_DAY)
            Assert.Equal({"All Sales orders must be closed before ending the day"}, d.Shown.ToArray())
            Assert.Equal("0", Scalar("select Status from Operation_Day where Operation_Day=@p0 and Order_ID=@p1", CDate(day), order).ToString.Trim)
            Table("update Order_Main set O_Status='1' where ID=@p0", orderId)
            main.Load_Orders_Counter()
            Dim manager As String = Guid.NewGuid().ToString("N").Substring(0, 10) & "@shop.example"
            Table("insert into email_library (Email, Mobile) values (@p0, '96170999888')", manager)
            Table("update VELTENIX_App_Config set End_Day_SMS='1'")
            main.Load_VELTENIX_App_Config()
            Dim before As String = Now.ToString("yyyyMMddHHmmss")
            Try
                Click(eod.B_END_DAY)
            Finally
                Table("delete from email_library where Email=@p0", manager)
                Table("update VELTENIX_App_Config set End_Day_SMS='0'")
            End Try
            Assert.Contains("Mail Sent", d.Shown)
            Assert.Contains("End Of DAY Successfully Done!", d.Shown)
            Assert.True(Directory.GetFiles("C:/Backoffice/End_Day_Summary_Report", "END_DAY_*.pdf").Any(Function(f) String.CompareOrdinal(Path.GetFileNameWithoutExtension(f).Substring(8), before) >= 0), String.Join("|", d.Shown))
            Assert.Contains(File.ReadAllLines(Path.Combine(fixture.WorkFolder, "sms.log")), Function(l) l.Contains(vbTab & "96170999888" & vbTab) AndAlso l.Contains("Operation Day: " & CDate(day).ToString("dd-MM-yyyy")))
            Assert.Contains(Directory.GetFiles(fixture.MailFolder, "*.eml").Select(Function(f) File.ReadAllText(f)), Function(t) t.Contains(manager) AndAlso t.Contains("End of Day Report"))
            Assert.Contains(Directory.GetFiles(fixture.MailFolder, "*.eml").Select(Function(f) File.ReadAllText(f)), Function(t) t.Contains(manager) AndAlso t.Contains("Detailed Sales Report"))
            Assert.Equal("1", Scalar("select Status from Operation_Day where Operation_Day=@p0 and Order_ID=@p1", CDate(day), order).ToString.Trim)
            Assert.NotEqual(0, CInt(Scalar("select count(*) from End_Day_Summary_Status where Type='Sales'")))
            For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name.StartsWith("Frm_Print") OrElse TypeOf x Is Frm_Dashboard OrElse TypeOf x Is Frm_Reports_Sales).ToList()
                f.Close()
            Next
            d.Shown.Clear()
            main.MI_Start_Day.PerformClick()
            Dialogs.Pump()
            Assert.Equal({"Start DAY Successfully Done!"}, d.Shown.ToArray())
            Assert.Equal(Today, CDate(main.Operation_Day))
            Assert.Equal("0", Scalar("select Status from Operation_Day where Operation_Day=@p0 and Order_ID=@p1", Today, main.Operation_Day_Order_ID).ToString.Trim)
            For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is Frm_Setup_Exchange_Rates OrElse TypeOf x Is Frm_Setup_Funds).ToList()
                f.Close() ' Start Day opens them; later tests open their own
            Next
            d.Shown.Clear()
            Dim daily As New Frm_Operations_Daily_Transaction
            Assert.Empty(OpenForm(daily))
            daily.Close()
            Assert.Empty(d.Shown)
        End Using
    End Sub

    ''' <summary>
    ''' End Of Day with the buying rate at 0 and an expense in the secondary currency: the summary's
    ''' expense total (sum(Amount_LBP)/@LBP_Rate) fails in SQL (divide by zero, SqlException); Send_End_Day_Report's
    ''' Try catches it, so no summary SMS or mail goes out, and the day still ends (Start Day then opens the next).
    ''' </summary>
    <Fact>
    Public Sub end_of_day_summary_stops_at_a_failing_select_and_the_day_still_ends()
        Login()
        Dim main As Frm_Main = Forms.Frm_Main
        Dim day As String = main.Operation_Day, order As String = main.Operation_Day_Order_ID, rate As String = main.LBP_RATE_Buy
        Table("insert into Expenses (Operation_Day, Operation_Day_Order_ID, E_ID, Delete_Flag, Amount_USD, Amount_LBP, Remarks) values (@p0, @p1, 0, '0', 0, 1000, @p2)", day, order, Unique("LBP EXPENSE"))
        Dim manager As String = Guid.NewGuid().ToString("N").Substring(0, 10) & "@shop.example"
        Table("insert into email_library (Email, Mobile) values (@p0, '96170777666')", manager)
        Table("update VELTENIX_App_Config set End_Day_SMS='1'")
        main.Load_VELTENIX_App_Config()
        main.Load_Orders_Counter()
        Using d As New Dialogs
            Try
                main.LBP_RATE_Buy = "0"
                main.MI_Start_Day.PerformClick()
                Dialogs.Pump()
                Click(Application.OpenForms.OfType(Of Frm_End_Of_Day).Single().B_END_DAY)
            Finally
                main.LBP_RATE_Buy = rate
                Table("delete from email_library where Email=@p0", manager)
                Table("update VELTENIX_App_Config set End_Day_SMS='0'")
            End Try
            Assert.Contains("End Of DAY Successfully Done!", d.Shown)
            Dim smsLog As String = Path.Combine(fixture.WorkFolder, "sms.log")
            Assert.False(File.Exists(smsLog) AndAlso File.ReadAllLines(smsLog).Any(Function(l) l.Contains(vbTab & "96170777666" & vbTab)))
            Assert.DoesNotContain(Directory.GetFiles(fixture.MailFolder, "*.eml").Select(Function(f) File.ReadAllText(f)), Function(t) t.Contains(manager) AndAlso t.Contains("End of Day Report"))
            Assert.Equal("1", Scalar("select Status from Operation_Day where Operation_Day=@p0 and Order_ID=@p1", CDate(day), order).ToString.Trim)
            For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name.StartsWith("Frm_Print") OrElse TypeOf x Is Frm_Dashboard OrElse TypeOf x Is Frm_Reports_Sales).ToList()
                f.Close()
            Next
            main.MI_Start_Day.PerformClick()
            Dialogs.Pump()
            Assert.Contains("Start DAY Successfully Done!", d.Shown)
        End Using
    End Sub

    ''' <summary>
    ''' End Of Day on a newest funds row whose cashier cheques balance is NULL fails while moving the funds
    ''' to the safe; nothing of it is kept: the day stays open and no fund statement line is written (the shift and the
    ''' day were closed and the cash lines written before the failure).
    ''' </summary>
    <Fact>
    Public Sub end_of_day_failing_on_a_null_funds_balance_leaves_the_day_open()
        Login()
        Dim main As Frm_Main = Forms.Frm_Main
        Dim day As String = main.Operation_Day, order As String = main.Operation_Day_Order_ID
        Dim lines As Integer = CInt(Scalar("select count(*) from Fund_Statement"))
        Dim funds As String = Scalar("insert into Funds (Safe_Usd, Cashier_Usd, Safe_Cheques, Cashier_Cheques, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K, Safe_Gold_24K, Safe_Gold_22K, Safe_Gold_995, Safe_Secondary) values (100, 20, '0', NULL, 0, 0, 0, 0, 0, 0, 0); select scope_identity()").ToString
        main.Load_Orders_Counter()
        Using d As New Dialogs
            Try
                main.MI_Start_Day.PerformClick()
                Dialogs.Pump()
                Dim eod As Frm_End_Of_Day = Application.OpenForms.OfType(Of Frm_End_Of_Day).Single()
                Assert.NotNull(Record.Exception(Sub() Click(eod.B_END_DAY)))
                eod.Close()
            Finally
                Table("delete from Funds where ID=@p0", funds)
            End Try
            Assert.DoesNotContain("End Of DAY Successfully Done!", d.Shown)
        End Using
        Assert.Equal("0", Scalar("select Status from Operation_Day where Operation_Day=@p0 and Order_ID=@p1", CDate(day), order).ToString.Trim)
        Assert.Equal(lines, CInt(Scalar("select count(*) from Fund_Statement")))
    End Sub

    ''' <summary>
    ''' End Of Day's sales report (End_Day_Sales_Report on) with Dynamic Print Layouts off: the sales report,
    ''' opened as End Of Day opens it, mails the plain layout's report to the report list and closes. Under Mono the
    ''' print's closing of it inside its Load disposes it, and its Show then throws (README, Under Mono).
    ''' </summary>
    <Fact>
    Public Sub end_of_day_sales_report_is_mailed_in_the_plain_layout()
        Login()
        Dim manager As String = Guid.NewGuid().ToString("N").Substring(0, 10) & "@shop.example"
        Table("insert into email_library (Email, Mobile) values (@p0, '96170555444')", manager)
        Dim main As Frm_Main = Forms.Frm_Main, layouts As String = main.Dynamic_Print_Layouts
        Using d As New Dialogs
            Try
                main.Dynamic_Print_Layouts = "0"
                Forms.Frm_Reports_Sales.Receiver = "Email Report"
                Record.Exception(Sub() Forms.Frm_Reports_Sales.Show())
            Finally
                main.Dynamic_Print_Layouts = layouts
                Table("delete from email_library where Email=@p0", manager)
            End Try
            Assert.Contains(Directory.GetFiles(fixture.MailFolder, "*.eml").Select(Function(f) File.ReadAllText(f)), Function(t) t.Contains(manager) AndAlso t.Contains("Detailed Sales Report"))
            For Each f As Form In Application.OpenForms.OfType(Of Frm_Print_Sales_Details).ToList() : f.Close() : Next
        End Using
    End Sub

    ''' <summary>
    ''' The plain layout's sales report, e-mailed twice on the same day as End Of Day opens it, leaves two PDFs in
    ''' C:\Backoffice\Sales_Report\; the second export no longer takes the first one's name and overwrites it.
    ''' </summary>
    <Fact>
    Public Sub sales_report_mailed_twice_the_same_day_keeps_both_pdfs()
        Login()
        Dim main As Frm_Main = Forms.Frm_Main, layouts As String = main.Dynamic_Print_Layouts
        Dim before As Integer = Directory.GetFiles("C:/Backoffice/Sales_Report", "Detailed_Sales_*.pdf").Length
        Using d As New Dialogs
            Try
                main.Dynamic_Print_Layouts = "0"
                For run As Integer = 1 To 2
                    If run = 2 Then Threading.Thread.Sleep(1100)
                    Forms.Frm_Reports_Sales.Receiver = "Email Report"
                    Record.Exception(Sub() Forms.Frm_Reports_Sales.Show())
                    For Each f As Form In Application.OpenForms.OfType(Of Frm_Print_Sales_Details).ToList() : f.Close() : Next
                Next
            Finally
                main.Dynamic_Print_Layouts = layouts
            End Try
            Assert.Equal(before + 2, Directory.GetFiles("C:/Backoffice/Sales_Report", "Detailed_Sales_*.pdf").Length)
        End Using
    End Sub

    ''' <summary>
    ''' The payroll of a month lists each salaried employee; the employee's entry, saved, is paid as a payroll
    ''' expense to the employee's expense account and marked finished.
    ''' </summary>
    <Fact>
    Public Sub payroll_entry_is_paid_as_an_expense()
        Login()
        Dim acc As String = Scalar("insert into Other_Accounts (Name, Account_Balance, Delete_Flag) values (@p0, '0', '0'); select scope_identity()", Unique("SALARY ACC")).ToString
        Dim first As String = Unique("EMP")
        Table("insert into Users (User_Name, First_Name, Last_Name, SSN, Job_Title, Email, Phone_Number, Basic_Salary, Rate_Hour, Hour_Month, Overtime_Flag, Overtime_Rate_Hour, Generate_Salary_Flag, A_ID, Delete_Flag) values (@p0, @p0, 'T', '1', 'Seller', 'e@x.example', '70000000', '1200', '0', '160', '0', '0', '1', @p1, '0')", first, acc)
        Using d As New Dialogs
            Dim pm As Frm_Operations_Payroll_Module = Forms.Frm_Operations_Payroll_Module
            pm.Show()
            Dialogs.Pump()
            pm.DDMonth.SelectedIndex = 12
            pm.DDYear.SelectedIndex = 16
            Click(pm.B_Retrieve_Salaries)
            Dim row As DataGridViewRow = Rows(pm.DG).Single(Function(r) r.Cells("Name").Value.ToString.StartsWith(first))
            pm.DG.ClearSelection()
            row.Selected = True
            Raise(pm, "DG_CellContentClick", New DataGridViewCellEventArgs(0, row.Index))
            Dialogs.Pump()
            Dim pf As Frm_Operations_Payroll_Form = Application.OpenForms.OfType(Of Frm_Operations_Payroll_Form).Single()
            Assert.Equal(1200D, CDec(pf.T_Total_Net.Text))
            Click(pf.B_Save_Print)
            Assert.Equal({"Payroll Generated Successfully"}, d.Shown.ToArray())
            For Each f As Form In Application.OpenForms.OfType(Of Frm_Print_Payroll).ToList() : f.Close() : Next
            pm.Close()
        End Using
        Assert.Equal(1200D, CDec(Scalar("select Account_Balance from Other_Accounts where ID=@p0", acc)))
        Assert.Equal(1200D, CDec(Scalar("select Total from Expenses where S_ID=@p0 and Expense_Type='Payroll' and Remarks='DEC-2035'", acc)))
        Assert.Equal("Finished", Scalar("select Status from Payroll_Details where U_ID=(select ID from Users where User_Name=@p0)", first).ToString)
    End Sub

    ''' <summary>
    ''' The sales report lists a piece sold through Sales New in its date range (its QuickBooks export writes the
    ''' sale; with pictures, Load Sales Details for all stock types and for gold, Load Sales and Load Sales Details 2
    ''' list it too, Load Returns loads, Load Gold Sales totals it, Load Stock Type Group counts it under 18K: it threw
    ''' on the missing picture column) and not outside it, where the Odoo export runs (it threw on the new row); in the default warehouse the grouped category loads count it
    ''' under its category, the grouped collection load under its collection, Load To Export lists it and Load Grouped
    ''' Items counts it under its description (all stock types; none under gems). Sales Archive lists the sale with its
    ''' client, by barcode in the day's range and by the client's name over all dates, and not in a later range.
    ''' </summary>
    <Fact>
    Public Sub sales_report_lists_a_sale_in_its_date_range()
        Login()
        Dim client As String = Unique("REP CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs
            Dim barcode As String = IntakeGoldItem(d, "4", "10")
            SellForCash(d, client, barcode, False)
            Dim rep As New Frm_Reports_Sales
            rep.Show()
            Dialogs.Pump()
            rep.T_Barcode_Filter.Text = barcode
            rep.DTP_From.Value = Today.AddDays(-1)
            rep.DTP_TO.Value = Today
            rep.B_Sales_Click(Nothing, Nothing)
            Assert.Equal(client, Rows(rep.DG).Single(Function(r) r.Cells("Barcode").Value.ToString = barcode).Cells("Name").Value.ToString)
            ClickExport(rep.B_Export2)
            Assert.Contains("Export Successfully Done.", d.Shown)
            Dim description As String = Scalar("select Description from Order_Details where Barcode=@p0", barcode).ToString
            Assert.Contains(Directory.GetFiles(Forms.Frm_Main.Export_CSV_Directory, "Sold_Jewelry_*.csv").Select(Function(f) File.ReadAllText(f)), Function(t) t.Contains("," & client & ",") AndAlso t.Contains("," & description & ",1"))
            Click(rep.B_Gold_Sales)
            Assert.Equal({1D, CDec(Scalar("select Final_Price from Order_Details where Barcode=@p0", barcode)), 4D}, {CDec(rep.T_Total_Qty.Text), CDec(rep.T_Total_Sales.Text), CDec(rep.T_Total_Gold.Text)})
            rep.CB_With_Images.Checked = True
            rep.B_Sales_Click(Nothing, Nothing)
            Assert.IsType(Of DataGridViewImageColumn)(rep.DG.Columns(30))
            Assert.Equal(client, Rows(rep.DG).Single(Function(r) r.Cells("Barcode").Value.ToString = barcode).Cells("Name").Value.ToString)
            rep.RB_GOLD.Checked = True
            rep.B_Sales_Click(Nothing, Nothing)
            Assert.IsType(Of DataGridViewImageColumn)(rep.DG.Columns(29))
            Assert.Equal(client, Rows(rep.DG).Single(Function(r) r.Cells("Barcode").Value.ToString = barcode).Cells("Name").Value.ToString)
            rep.RB_All.Checked = True
            Raise(rep, "B_Secondary_Click")
            Assert.IsType(Of DataGridViewImageColumn)(rep.DG.Columns(30))
            Assert.Equal(client, Rows(rep.DG).Single(Function(r) r.Cells("Barcode").Value.ToString = barcode).Cells("Name").Value.ToString)
            Raise(rep, "Button7_Click")
            Assert.IsType(Of DataGridViewImageColumn)(rep.DG.Columns(13))
            Assert.NotEmpty(Rows(rep.DG))
            Raise(rep, "B_LOAD_RETURNS_Click")
            Assert.IsType(Of DataGridViewImageColumn)(rep.DG.Columns(12))
            Click(rep.B_Stock_Type_Group)
            Assert.Equal(1D, CDec(Rows(rep.DG).Single(Function(r) r.Cells("Stock_Type").Value.ToString = "18K").Cells("Total_QTY").Value))
            rep.CB_With_Images.Checked = False
            rep.DTP_From.Value = Today.AddDays(1)
            rep.DTP_TO.Value = Today.AddDays(2)
            rep.B_Sales_Click(Nothing, Nothing)
            Assert.Empty(Rows(rep.DG))
            Click(rep.B_Load_To_Export_Odoo)
            ClickExport(rep.B_Export_Odoo)
            rep.DTP_From.Value = Today
            rep.DTP_TO.Value = Today
            Dim category As String = Scalar("select Category from Inventory where Barcode=@p0", barcode).ToString
            rep.Button19.PerformClick()
            Assert.Equal(1.0, CDbl(Rows(rep.DG).Single(Function(r) r.Cells("Category").Value.ToString = category).Cells("Total QTY").Value))
            rep.Button13.PerformClick()
            Assert.Equal(1.0, CDbl(Rows(rep.DG).Single(Function(r) r.Cells("Category").Value.ToString = category).Cells("Total_QTY").Value))
            rep.Button14.PerformClick()
            Dim collection As String = Scalar("select isnull(Collection, '') from Inventory where Barcode=@p0", barcode).ToString
            Assert.Contains(Rows(rep.DG), Function(r) r.Cells("Collection").Value.ToString = collection AndAlso Not IsDBNull(r.Cells("Total QTY").Value) AndAlso CDbl(r.Cells("Total QTY").Value) >= 1)
            Raise(rep, "Button3_Click_1")
            Assert.Equal(client, Rows(rep.DG).Single(Function(r) r.Cells("Barcode").Value.ToString = barcode).Cells("Name").Value.ToString)
            rep.Button3.PerformClick()
            Assert.True(CDbl(Rows(rep.DG).Single(Function(r) r.Cells("Description").Value.ToString = description).Cells("Total QTY").Value) >= 1)
            rep.RB_Gems.Checked = True
            rep.Button3.PerformClick()
            Assert.DoesNotContain(Rows(rep.DG), Function(r) r.Cells("Description").Value.ToString = description)
            rep.Close()
            Dim arch As New Frm_Reports_Sales_Archive
            Assert.Empty(OpenForm(arch))
            arch.T_Barcode.Text = barcode
            arch.DTP_From.Value = Today
            arch.DTP_TO.Value = Today
            Click(arch.B_Load_Order)
            Assert.Equal(client, Rows(arch.DG).Single().Cells("Name").Value.ToString)
            arch.T_Barcode.Clear()
            arch.T_Name.Text = client
            arch.CB_ALL_DATES.Checked = True
            Click(arch.B_Load_Order)
            Assert.Equal(barcode, Rows(arch.DG).Single().Cells("Barcode").Value.ToString)
            arch.CB_ALL_DATES.Checked = False
            arch.DTP_From.Value = Today.AddDays(1)
            arch.DTP_TO.Value = Today.AddDays(2)
            Click(arch.B_Load_Order)
            Assert.Empty(Rows(arch.DG))
            arch.Close()
        End Using
    End Sub

    ''' <summary>The sold piece returned whole (return header and line as Sales Return saves them, the piece back in stock), in a group of its own.</summary>
    Private Shared Function ReturnSold(barcode As String) As String
        Dim group As String = Unique("GRP")
        Table("update Inventory set Item_Group=@p1, Qty=1 where Barcode=@p0", barcode, group)
        Dim sold As DataRow = Table("select od.ID, o.I_ID, o.Source, o.C_ID, od.Price, od.Final_Price from Order_Details od, Order_Main o where od.O_ID=o.O_ID and od.Entry_Date=o.O_Date and od.Barcode=@p0", barcode).Rows(0)
        Dim number As Long = CLng(Scalar("select isnull(max(Return_Number), 0) + 1 from Order_Return"))
        Dim at As Date = Now.Date.AddSeconds(Math.Floor(Now.TimeOfDay.TotalSeconds))
        Table("insert into Order_Return (Warehouse, Return_Number, Invoice_Number, Entry_Date, C_ID, Source) values ('MAIN', @p0, @p1, @p2, @p3, @p4)", number, sold("I_ID").ToString, at, sold("C_ID"), sold("Source"))
        Table("insert into Order_Return_Details (Warehouse, Return_Number, Invoice_Number, Entry_Date, Price, Qty, Total_Price, Final_Price, OD_ID, Delete_Flag) values ('MAIN', @p0, @p1, @p2, @p3, 1, @p3, @p4, @p5, '0')", number, sold("I_ID").ToString, at, sold("Price"), sold("Final_Price"), sold("ID"))
        Return group
    End Function

    ''' <summary>
    ''' Load Sales Per Source (all products, the piece's group chosen) nets a piece sold and returned the same day:
    ''' its quantity total is 0 (the return's quantity was added, giving 2) and its sales total 0.
    ''' </summary>
    <Fact>
    Public Sub sales_per_source_nets_a_returned_piece_out_of_the_quantity()
        Login()
        Dim client As String = Unique("SRC CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs
            Dim barcode As String = Intake(d, "4")
            SellForCash(d, client, barcode, False)
            Dim group As String = ReturnSold(barcode)
            Dim rep As New Frm_Reports_Sales
            rep.Show()
            Dialogs.Pump()
            rep.DTP_From.Value = Today
            rep.DTP_TO.Value = Today
            rep.CB_Group.Text = group
            Click(rep.Button8)
            Dim row As DataGridViewRow = Rows(rep.DG).Single()
            Assert.Equal({0D, 0D}, {CDec(row.Cells("Total_Qty").Value), CDec(row.Cells("Total_Sales").Value)})
            rep.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Load Jewelry Sales Remaining Stock lists a piece sold and returned the same day once, with its stock
    ''' quantity as it is (1, not the 2 of the sales and returns rows summed) and nothing sold.
    ''' </summary>
    <Fact>
    Public Sub sales_remaining_stock_shows_a_returned_piece_stock_once()
        Login()
        Dim client As String = Unique("STK CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs
            Dim barcode As String = Intake(d, "4")
            SellForCash(d, client, barcode, False)
            ReturnSold(barcode)
            Dim rep As New Frm_Reports_Sales
            rep.Show()
            Dialogs.Pump()
            rep.DTP_From.Value = Today
            rep.DTP_TO.Value = Today
            Click(rep.Button10)
            Dim row As DataGridViewRow = Rows(rep.DG).Single(Function(r) r.Cells("Barcode").Value.ToString = barcode)
            Assert.Equal({0D, 1D}, {CDec(row.Cells("SOLD QTY").Value), CDec(row.Cells("STOCK QTY").Value)})
            rep.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Load Sales in the secondary currency counts a sold piece whose cost was never entered (NULL Cost): its
    ''' quantity and sales enter the totals and its cost counts as 0 (the row was left out of every total).
    ''' </summary>
    <Fact>
    Public Sub sales_secondary_totals_count_a_sale_with_no_cost()
        Login()
        Dim client As String = Unique("NOCOST CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs
            Dim barcode As String = Intake(d, "4")
            SellForCash(d, client, barcode, False)
            Table("update Order_Details set Cost_Price=NULL where Barcode=@p0", barcode)
            Table("update Exchange_Rates set Last_Modified=@p0 where ID=1", Today.AddDays(-1)) ' a dated rate, as the rates form saves one
            Dim rep As New Frm_Reports_Sales
            Try
                rep.Show()
                Dialogs.Pump()
                rep.T_Barcode_Filter.Text = barcode
                rep.DTP_From.Value = Today
                rep.DTP_TO.Value = Today
                Raise(rep, "B_Secondary_Click")
                Dim row As DataGridViewRow = Rows(rep.DG).Single()
                Assert.True(IsDBNull(row.Cells(15).Value))
                Assert.Equal({1D, Math.Round(CDec(row.Cells(12).Value), 2), 0D}, {CDec(rep.T_Total_Qty.Text), CDec(rep.T_Total_Sales.Text), CDec(rep.T_Total_Costs.Text)})
            Finally
                rep.Close()
                Table("update Exchange_Rates set Last_Modified=NULL where ID=1") ' the other tests price with the seed's undated rate
            End Try
        End Using
    End Sub

    ''' <summary>Send SMS > Single Client: the typed text to one number, from the first sender ID.</summary>
    Private Shared Sub SendSingleSms(main As Frm_Bulk_SMS_Main, mobile As String, body As String)
        Raise(main, "Button2_Click")
        Dim sms As Frm_Bulk_SMS_Single_Client = Application.OpenForms.OfType(Of Frm_Bulk_SMS_Single_Client).Single()
        Choose(sms.CB_Sender_ID, sms.CB_Sender_ID.Items(0).ToString)
        sms.T_Mobile.Text = mobile
        sms.T_SMS_Body.Text = body
        Click(sms.B_Send)
        sms.Close()
    End Sub

    ''' <summary>
    ''' An SMS to one client's number from Send SMS > Single Client: without a gateway account the gateway refuses it
    ''' and it is recorded as not delivered and pending; with the account configured it reaches the SMS gateway (its
    ''' log holds it) and is recorded with the gateway's delivery status.
    ''' </summary>
    <Fact>
    Public Sub single_sms_reaches_the_gateway()
        Login()
        Dim refused As String = Unique("No account")
        Dim text As String = Unique("Your order is ready")
        Using d As New Dialogs
            Dim main As New Frm_Bulk_SMS_Main
            main.Show()
            Dialogs.Pump()
            For Each body As String In {refused, text}
                Table("update VELTENIX_App_Config set User_Name=@p0, Password=@p1", If(body = refused, "", "syrilix"), If(body = refused, "", "sms-pass"))
                Forms.Frm_Main.Load_VELTENIX_App_Config()
                SendSingleSms(main, "70123456", body)
            Next
            Assert.Equal({"SMS Sending in Progress...Press Ok and Wait", "SMS Sending in Progress...Press Ok and Wait"}, d.Shown.ToArray())
            main.Close()
        End Using
        Assert.Equal("Not Delivered", Scalar("select Status from Bulk_SMS_Details where SMS_Body=@p0", refused).ToString)
        Assert.Equal("R0", Scalar("select Status from Bulk_SMS_Failure where Body=@p0", refused).ToString)
        Dim logged As String() = File.ReadAllLines(Path.Combine(fixture.WorkFolder, "sms.log"))
        Assert.DoesNotContain(logged, Function(l) l.EndsWith(refused))
        Assert.Contains(vbTab & "96170123456" & vbTab, logged.Single(Function(l) l.EndsWith(text)))
        Assert.Equal("Delivered", Scalar("select Status from Bulk_SMS_Details where SMS_Body=@p0", text).ToString)
    End Sub

    ''' <summary>
    ''' An SMS to a number outside Lebanon (Send SMS > Single Client) goes through the international
    ''' gateway (App.config "SMS Gateway International"; stand-in: its log holds it) and is recorded with the status that
    ''' gateway reports, which the SMS report's refresh reads again; the support toolbox's test SMS goes through infobip's
    ''' interface ("SMS Gateway Infobip") to the same stand-in.
    ''' </summary>
    <Fact>
    Public Sub international_and_infobip_sms_reach_their_gateways()
        Login()
        Dim text As String = Unique("Your piece has arrived")
        Using d As New Dialogs
            Dim main As New Frm_Bulk_SMS_Main
            main.Show()
            Dialogs.Pump()
            SendSingleSms(main, "447700900123", text)
            main.Close()
            Assert.Contains(vbTab & "447700900123" & vbTab, File.ReadAllLines(Path.Combine(fixture.WorkFolder, "sms.log")).Single(Function(l) l.EndsWith(text)))
            Assert.Equal("DELIVERED to 1 number(s)", Scalar("select Delivery_Status from Bulk_SMS_Details where SMS_Body=@p0", text).ToString)
            Table("update Bulk_SMS_Details set Delivery_Status=NULL where SMS_Body=@p0", text)
            Dim report As New Frm_Reports_Bulk_SMS_Report
            Assert.Empty(OpenForm(report))
            Click(report.Button1)
            report.Close()
            Assert.Equal("DELIVERED to 1 number(s)", Scalar("select Delivery_Status from Bulk_SMS_Details where SMS_Body=@p0", text).ToString)
            Dim toolbox As New Frm_VELTENIX_APP_Maintenance
            Assert.Empty(OpenForm(toolbox))
            Click(toolbox.Button7)
            toolbox.Close()
        End Using
        Assert.Contains(File.ReadAllLines(Path.Combine(fixture.WorkFolder, "sms.log")), Function(l) l.Contains(vbTab & "SyriLix" & vbTab & "9610000000" & vbTab))
    End Sub

    ''' <summary>
    ''' Send SMS > Single Client with the client's name option sends "Dear name, " and the whole text typed
    ''' (up to its 120 characters); a number too short to send is refused with a message, nothing is sent and the text stays.
    ''' </summary>
    <Fact>
    Public Sub single_sms_with_the_name_sends_the_whole_text()
        Login()
        Table("update VELTENIX_App_Config set User_Name='syrilix', Password='sms-pass'")
        Forms.Frm_Main.Load_VELTENIX_App_Config()
        Dim text As String = Unique("Our new collection is in").PadRight(118, "."c)
        Dim kept As String = Unique("Short number")
        Using d As New Dialogs
            Dim sms As New Frm_Bulk_SMS_Single_Client
            Assert.Empty(OpenForm(sms))
            Choose(sms.CB_Sender_ID, sms.CB_Sender_ID.Items(0).ToString)
            sms.CB_SMS_Client_Name.Checked = True
            sms.T_Name.Text = "Ann"
            sms.T_Mobile.Text = "70123456"
            sms.T_SMS_Body.Text = text
            Click(sms.B_Send)
            Assert.Contains(vbTab & "96170123456" & vbTab, File.ReadAllLines(Path.Combine(fixture.WorkFolder, "sms.log")).Single(Function(l) l.EndsWith("Dear Ann, " & text)))
            sms.T_Mobile.Text = "7012345"
            sms.T_SMS_Body.Text = kept
            Click(sms.B_Send)
            Assert.Equal(kept, sms.T_SMS_Body.Text)
            sms.Close()
            Assert.Equal({"SMS Sending in Progress...Press Ok and Wait", "Invalid Mobile Number entered"}, d.Shown.ToArray())
        End Using
        Assert.DoesNotContain(File.ReadAllLines(Path.Combine(fixture.WorkFolder, "sms.log")), Function(l) l.EndsWith(kept))
    End Sub

    ''' <summary>
    ''' Send SMS > Bulk SMS sends its test message to the test number only, and the bulk sent after it on
    ''' the same screen goes to the group's clients only, not to the test number again.
    ''' </summary>
    <Fact>
    Public Sub bulk_sms_after_a_test_sms_goes_to_the_group_only()
        Login()
        Table("update VELTENIX_App_Config set User_Name='syrilix', Password='sms-pass'")
        Forms.Frm_Main.Load_VELTENIX_App_Config()
        Dim group As String = Unique("SMS GROUP")
        Table("insert into Setup_Group (Groups, Delete_Flag) values (@p0, '0')", group)
        Table("update Clients set Groups=@p1, Mobile='71234567' where ID=@p0", NewClient(Unique("SMS CLIENT"), "0"), group)
        Dim test As String = Unique("Test of the offer")
        Dim bulk As String = Unique("The offer")
        Using d As New Dialogs
            Dim sms As New Frm_Bulk_SMS_New
            Assert.Empty(OpenForm(sms))
            Choose(sms.CB_Sender_ID, sms.CB_Sender_ID.Items(0).ToString)
            sms.CB_Group.Text = group
            Dialogs.Pump()
            Assert.Equal("1", sms.T_Total_Clients.Text)
            sms.T_SMS_Body.Text = test
            sms.T_Test_Mobile.Text = "76543210"
            Click(sms.Button2)
            sms.T_SMS_Body.Text = bulk
            Click(sms.B_Send)
            Assert.Equal({"SMS Sending in progress...Please wait until page is closed", "SMS Sending in progress...Please wait until page is closed"}, d.Shown.ToArray())
        End Using
        Dim logged As String() = File.ReadAllLines(Path.Combine(fixture.WorkFolder, "sms.log"))
        Assert.Contains(vbTab & "96176543210" & vbTab, logged.Single(Function(l) l.EndsWith(test)))
        Assert.Contains(vbTab & "96171234567" & vbTab, logged.Single(Function(l) l.EndsWith(bulk)))
    End Sub

    ''' <summary>
    ''' SMS &amp; Emails > Bulk SMS Report lists a message with its text on screen: its row, drawn as the grid draws
    ''' it, shows the number in the Mobile_Number cell, not only the cell's background.
    ''' </summary>
    <Fact>
    Public Sub bulk_sms_report_rows_show_their_text()
        Login()
        Dim text As String = Unique("Report text")
        Table("insert into Bulk_SMS_Details (Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Status) values (@p0, 'SyriLix', '96170123456', @p1, 'Delivered')", Now, text)
        Using d As New Dialogs
            Forms.Frm_Main.BulkSMSReportToolStripMenuItem.PerformClick()
            Dialogs.Pump()
            Dim report As Frm_Reports_Bulk_SMS_Report = Forms.Frm_Reports_Bulk_SMS_Report
            Click(report.B_Search)
            Dim row As DataGridViewRow = Rows(report.DG).Single(Function(r) r.Cells("SMS_Body").Value.ToString = text)
            report.DG.FirstDisplayedScrollingRowIndex = row.Index
            Dim cell As Drawing.Rectangle = report.DG.GetCellDisplayRectangle(report.DG.Columns("Mobile_Number").Index, row.Index, False)
            Using shot As New Drawing.Bitmap(report.DG.Width, report.DG.Height)
                report.DG.DrawToBitmap(shot, New Drawing.Rectangle(0, 0, shot.Width, shot.Height))
                Dim colours As Integer = Enumerable.Range(cell.Left + 2, cell.Width - 4).SelectMany(Function(x) Enumerable.Range(cell.Top + 2, cell.Height - 4).Select(Function(y) shot.GetPixel(x, y))).Distinct().Count()
                Assert.True(colours > 1, "the cell shows only its background")
            End Using
            report.Close()
            Assert.Empty(d.Shown)
        End Using
    End Sub

    ''' <summary>
    ''' An e-mail sent from Send Email to the clients of a group goes through the configured SMTP server (the
    ''' stand-in) and is logged as sent.
    ''' </summary>
    <Fact>
    Public Sub group_email_reaches_the_smtp_server()
        Login()
        Dim group As String = Unique("MAIL GROUP")
        Table("insert into Setup_Group (Groups, Delete_Flag) values (@p0, '0')", group)
        Dim address As String = Guid.NewGuid().ToString("N").Substring(0, 10) & "@client.example"
        Table("update Clients set Groups=@p1, Email=@p2 where ID=@p0", NewClient(Unique("MAIL CLIENT"), "0"), group, address)
        Dim subject As String = Unique("New collection")
        Using d As New Dialogs
            Dim mail As New Frm_Bulk_Email
            mail.Show()
            Dialogs.Pump()
            mail.CB_Group.Text = group
            Dialogs.Pump()
            Assert.Equal("1", mail.T_TOTAL_CLIENTS.Text)
            mail.T_EMAIL_SUBJECT.Text = subject
            mail.T_EMAIL_Body.Text = "Come and see it."
            Click(mail.B_Send)
            Assert.Equal({"Email Sending in progress...Please wait until page is closed"}, d.Shown.ToArray())
        End Using
        Assert.Equal("Mail Sent", Scalar("select Status from Email_Logging where Subject=@p0 and Email_To=@p1", subject, address).ToString)
        Dim sent As String = Directory.GetFiles(fixture.MailFolder, "*.eml").Select(Function(f) File.ReadAllText(f)).Single(Function(t) t.Contains(subject))
        Assert.Contains(address, sent)
    End Sub

    ''' <summary>
    ''' Reports > View Rappaport Live lists the round, then the pear price sheet that the Rappaport service (its stand-in)
    ''' answers for the seed's account, and Refresh stores both shapes' prices in Gems_Rappaport, where the stones are priced.
    ''' </summary>
    <Fact>
    Public Sub rappaport_live_lists_the_price_sheets_and_refresh_stores_them()
        Login()
        Using d As New Dialogs
            Forms.Frm_Main.ViewRappaportLiveToolStripMenuItem.PerformClick()
            Dialogs.Pump(500)
            Dim form As Frm_Reports_Rappaport_Display = Forms.Frm_Reports_Rappaport_Display
            form.DG.Rows.Clear()
            Click(form.B_Check_Selling_Price)
            Click(form.Button1)
            Dim shapes As Dictionary(Of String, Integer) = Rows(form.DG).GroupBy(Function(r) CStr(r.Cells(0).Value)).ToDictionary(Function(g) g.Key, Function(g) g.Count())
            Assert.Equal({"round", "pear"}, shapes.Keys.ToArray())
            Assert.Equal("51", CStr(Rows(form.DG).Single(Function(r) CStr(r.Cells(0).Value) = "pear" AndAlso CStr(r.Cells(2).Value) = "1.49" AndAlso CStr(r.Cells(3).Value) = "G" AndAlso CStr(r.Cells(4).Value) = "VS1").Cells(5).Value))
            Click(form.Bp_Refresh)
            For Each shape As String In shapes.Keys
                Assert.Equal(shapes(shape), CInt(Scalar("select count(*) from Gems_Rappaport where Shape=@p0", shape)))
            Next
            Assert.Equal(51D, CDec(Scalar("select CaratPrice from Gems_Rappaport where Shape='pear' and High_Size='1.49' and Color='G' and Clarity='VS1'")))
            Assert.Empty(d.Shown)
            form.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' Reports > Consignment Inventory: LOAD GEMS CONSIGNMENTS with no gem consignment matching the barcode lists nothing
    ''' and totals 0, without an error.
    ''' </summary>
    <Fact>
    Public Sub Consignment_gems_report_with_no_match_totals_zero()
        Login()
        Using d As New Dialogs
            Raise(Forms.Frm_Main, "MI_Reports_Inventory_Consignment_Inventory_Click")
            Dialogs.Pump()
            Dim report As Frm_Reports_Consignment_Inventory = Forms.Frm_Reports_Consignment_Inventory
            report.T_Barcode_Filter.Text = Unique("NO GEM")
            Click(report.Button5)
            Assert.Empty(Rows(report.DG))
            Assert.Equal({"0", "0"}, {report.TOTAL_QTY, report.TOTAL_AMOUNT})
            report.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Reports > Consignment Inventory, Load: a client's pending consigned piece is listed, and counted in the total
    ''' quantity, once, under its own consignment, when another client's consignment bears the same date.
    ''' </summary>
    <Fact>
    Public Sub Consignment_inventory_lists_a_piece_under_its_own_consignment_only()
        Login()
        Using d As New Dialogs
            Dim barcode As String = IntakeGoldItem(d, "2", "10")
            d.Shown.Clear()
            Dim clients As String() = {Unique("MEMO OWN"), Unique("MEMO TWIN")}
            Dim at As New DateTime(2001, 2, 3, 4, 5, 6)
            Dim order As Decimal = CDec(Scalar("select isnull(max(O_ID), 0) + 1 from Consignment_Main"))
            For i As Integer = 0 To 1
                Table("insert into Consignment_Main (O_ID, O_Date, I_ID, C_ID, O_Status, Delete_Flag) values (@p0, @p1, @p0, @p2, '1', '0')", order + i, at, NewClient(clients(i), "0"))
            Next
            Table("insert into Consignment_Details (O_ID, Entry_Date, Stock_ID, Barcode, Inventory_Type, Item_Type, Price, Qty, Qty_R, Item_Discount, Cost_Price, Status, Delete_Flag) values (@p0, @p1, (select ID from Inventory where Barcode=@p2), @p2, 'Purchase Order', 'Piece', 100, 1, 1, 0, 50, 'Pending', '0')", order, at, barcode)
            Try
                Raise(Forms.Frm_Main, "MI_Reports_Inventory_Consignment_Inventory_Click")
                Dialogs.Pump()
                Dim report As Frm_Reports_Consignment_Inventory = Forms.Frm_Reports_Consignment_Inventory
                report.T_Barcode_Filter.Text = barcode
                Click(report.B_Load)
                Assert.Equal({clients(0)}, Rows(report.DG).Select(Function(r) r.Cells("Name").Value.ToString).ToArray())
                Assert.Equal(1D, CDec(report.TOTAL_QTY))
                report.Close()
            Finally
                Table("delete from Consignment_Details where O_ID=@p0 and Barcode=@p1", order, barcode)
                Table("delete from Consignment_Main where O_ID in (@p0, @p1) and O_Date=@p2", order, order + 1, at)
            End Try
            Assert.Empty(d.Shown)
        End Using
    End Sub

    ''' <summary>
    ''' The fund statement brings forward the opening balance (Balance_Before) of the earliest listed line, not
    ''' its credit; a later load that lists no lines clears it.
    ''' </summary>
    <Fact>
    Public Sub fund_statement_brings_forward_the_opening_balance()
        Login()
        Dim source As String = Unique("FUND SRC")
        Dim insert As String = "insert into Fund_Statement (Entry_Date, Name, Source, Action, Account, Debit, Credit, Balance_Before, Balance_After, Notes, Remarks, Employee) values (@p0, 'SAFE', @p1, @p2, 'CHEQUES', @p3, @p4, @p5, @p6, '', '', 'ADMIN')"
        Table(insert, Now, source, "Cheque Out", "0", "30", 100D, 70D)
        Table(insert, Now, source, "Cheque In", "10", "0", 70D, 80D)
        Using d As New Dialogs
            Dim rep As Frm_Reports_Fund_Statement = Forms.Frm_Reports_Fund_Statement
            rep.Show()
            Dialogs.Pump()
            rep.CB_Account.Text = "CHEQUES"
            rep.CB_Source.Text = source
            Click(rep.B_Load)
            Assert.Equal(2, Rows(rep.DG).Count())
            Assert.Equal(100D, CDec(rep.T_Brought_Forward.Text))
            rep.CB_Source.Text = Unique("FUND NONE")
            Click(rep.B_Load)
            Assert.Empty(Rows(rep.DG))
            Assert.Equal("", rep.T_Brought_Forward.Text)
            rep.Close()
            Assert.Empty(d.Shown)
        End Using
    End Sub

    ''' <summary>
    ''' On the detailed cash report, picking a transaction status after Payables keeps Payables picked, so the
    ''' search lists the payments only.
    ''' </summary>
    <Fact>
    Public Sub detailed_cash_report_keeps_payables_with_a_status()
        Login()
        Using d As New Dialogs
            Dim rep As Frm_Reports_Detailed_Cash_Report = Forms.Frm_Reports_Detailed_Cash_Report
            rep.Show()
            Dialogs.Pump()
            rep.RB_PV.PerformClick()
            rep.RB_CANCELLED_TRANSACTIONS.PerformClick()
            Assert.True(rep.RB_PV.Checked)
            Assert.True(rep.RB_CANCELLED_TRANSACTIONS.Checked)
            Click(rep.B_Search)
            Assert.False(rep.DG_Details.Columns.Contains("BANK ACCOUNT"))
            Assert.DoesNotContain(Rows(rep.DG_Details), Function(r) r.Cells("RV/PV").Value.ToString = "RV")
            rep.Close()
            Assert.Empty(d.Shown)
        End Using
    End Sub

    ''' <summary>
    ''' Reconciliation Report, vouchers not posted to the fund, in Multiply mode: an expense voucher is listed until
    ''' the fund has its 'Expense Payment' line (as Expense Payment posts it), then no longer.
    ''' </summary>
    <Fact>
    Public Sub reconciliation_leaves_out_expense_vouchers_posted_as_expense_payment()
        Login()
        Dim acc As String = Scalar("insert into Other_Accounts (Name, Account_Balance, Delete_Flag) values (@p0, '0', '0'); select scope_identity()", Unique("EXP ACC")).ToString
        Dim receipt As Long = CLng(Scalar("select isnull(max(Receipt_Number), 0) + 1 from Expense_Payment_Details"))
        Table("insert into Expense_Payment_Details (Receipt_Number, Entry_Date, Value_Date, Amount_USD, Amount_LBP, Rate, Total_Amount, Payment_Type, S_ID, Delete_Flag, Warehouse) values (@p0, @p1, @p1, 10, 0, 1, 10, 'Cash', @p2, '0', 'MAIN')", receipt, Now, acc)
        Dim control As String = Forms.Frm_Main.Currency_Control
        Using d As New Dialogs
            Dim rec As New Frm_Reports_Reconciliation_Report
            Assert.Empty(OpenForm(rec))
            rec.DTP_From.Value = Today
            rec.DTP_TO.Value = Today
            Forms.Frm_Main.Currency_Control = "Multiply"
            Try
                Click(rec.Button2)
                Assert.Contains(Rows(rec.DG), Function(r) r.Cells("Receipt_Number").Value.ToString = receipt.ToString)
                Table("insert into Fund_Statement (Name, Entry_Date, Debit, Credit, Source, Action, Account, Notes, Priority) values ('EXP', @p1, '0', '10', 'Safe', 'Expense Payment', 'MONEY', @p0, '3')", receipt.ToString, Now)
                Click(rec.Button2)
                Assert.DoesNotContain(Rows(rec.DG), Function(r) r.Cells("Receipt_Number").Value.ToString = receipt.ToString)
            Finally
                Forms.Frm_Main.Currency_Control = control
                rec.Close()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Payment Reminders' bulk SMS goes to the reminders listed: with none listed for the days picked, Send sends
    ''' nothing and says that sending is in progress (it read the empty new-row line and threw).
    ''' </summary>
    <Fact>
    Public Sub payment_reminders_bulk_sms_with_no_reminder_listed_sends_nothing()
        Login()
        Using d As New Dialogs
            Raise(Forms.Frm_Main, "PaymentRemindersProcessingToolStripMenuItem_Click")
            Dialogs.Pump()
            Dim form As Frm_Reports_Payment_Reminders = Forms.Frm_Reports_Payment_Reminders
            form.DTP_From.Value = New Date(2001, 1, 1)
            form.DTP_TO.Value = New Date(2001, 1, 2)
            NoErrors(Sub() Click(form.B_Visa))
            form.T_SMS_Body.Text = "Your payment is due"
            form.CB_Sender_ID.Text = "SYRILIX"
            NoErrors(Sub() Click(form.Button4))
            Assert.Equal("SMS Sending in Progress...Press Ok and Wait", d.Shown.Last())
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    ''' <summary>
    ''' A 9K piece sold counts in Load Sales Per Supplier's equivalent weight with neither gold nor gems checked
    ''' (it counted 0); with an item type filter, Load Sales Details with Services checked and Load Sales Details 2 in
    ''' Lanrira's layout load (their services parts tested an inventory alias they lack and the query failed), the latter
    ''' listing the piece of that type.
    ''' </summary>
    <Fact>
    Public Sub sales_report_weighs_9K_gold_and_loads_services_with_an_item_type()
        Login()
        Dim client As String = Unique("9K CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs
            Dim barcode As String = Intake(d, "4")
            SellForCash(d, client, barcode, False)
            Dim itemType As String = Unique("TYPE")
            Table("update Inventory set G_Item_Type=@p1 where Barcode=@p0", barcode, itemType)
            Table("update Order_Details set Stock_Type='9K' where Barcode=@p0", barcode)
            Dim supplier As String = Scalar("select S.Name from Suppliers S, Inventory I where I.S_ID=S.ID and I.Barcode=@p0", barcode).ToString
            Dim business As String = Forms.Frm_Main.Business_Name
            Dim rep As New Frm_Reports_Sales
            Try
                rep.Show()
                Dialogs.Pump()
                rep.DTP_From.Value = Today
                rep.DTP_TO.Value = Today
                rep.RB_All.Checked = True
                Click(rep.Button1)
                Dim weight As Decimal = 4D * CDec(Forms.Frm_Main.Stock_Type_9K_Value) / CDec(Forms.Frm_Main.Main_Gold_Fund_Type)
                Assert.Equal(Math.Round(weight, 2), Math.Round(CDec(Rows(rep.DG).Single(Function(r) r.Cells("Name").Value.ToString = supplier).Cells("Equiv Weight").Value), 2))
                rep.CB_Item_Type.Text = itemType
                rep.RB_Services.Checked = True
                rep.B_Sales_Click(Nothing, Nothing)
                Forms.Frm_Main.Business_Name = "Lanrira Jewellery"
                Raise(rep, "Button7_Click")
                Assert.Contains(Rows(rep.DG), Function(r) r.Cells("Barcode").Value.ToString = barcode)
            Finally
                Forms.Frm_Main.Business_Name = business
                rep.Close()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' A piece sold and returned the same day, on the sales report: Load Sales by Category shows its category's
    ''' remaining stock once (1, not the 2 of the sales and returns rows summed), Load Stock Type Group nets it to 0 (the
    ''' return was added: 2), and the stock comparison of a later range, with no sale of its category, leaves the category
    ''' out (the whole stock was counted whatever the range).
    ''' </summary>
    <Fact>
    Public Sub sales_reports_net_a_returned_piece()
        Login()
        Dim client As String = Unique("NET CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs
            Dim barcode As String = Intake(d, "4")
            SellForCash(d, client, barcode, False)
            ReturnSold(barcode)
            Dim category As String = Scalar("select Category from Inventory where Barcode=@p0", barcode).ToString
            Dim rep As New Frm_Reports_Sales
            rep.Show()
            Dialogs.Pump()
            rep.DTP_From.Value = Today
            rep.DTP_TO.Value = Today
            Click(rep.Button19)
            Dim row As DataGridViewRow = Rows(rep.DG).Single(Function(r) r.Cells("Category").Value.ToString = category)
            Assert.Equal({0D, 1D}, {CDec(row.Cells("Total QTY").Value), CDec(row.Cells("Remaining Stock QTY").Value)})
            rep.T_Barcode_Filter.Text = barcode
            Click(rep.B_Stock_Type_Group)
            Assert.Equal(0D, CDec(Rows(rep.DG).Single(Function(r) r.Cells("Stock_Type").Value.ToString = "18K").Cells("Total_QTY").Value))
            rep.DTP_From.Value = Today.AddDays(1)
            rep.DTP_TO.Value = Today.AddDays(2)
            Click(rep.Button18)
            Assert.DoesNotContain(Rows(rep.DG), Function(r) r.Cells("Category").Value.ToString = category)
            rep.Close()
        End Using
    End Sub

    ''' <summary>
    ''' A service line sold (no stock row: Stock_ID 0, as Sell_Service writes it) and returned: Load Returns lists the
    ''' return once, with Services and with all products checked (it was left out of both, which required a stock row).
    ''' </summary>
    <Fact>
    Public Sub sales_returns_list_a_returned_service_once()
        Login()
        Dim client As String = Unique("SRV RET CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs
            Dim barcode As String = Intake(d, "4")
            SellForCash(d, client, barcode, False)
            Table("update Order_Details set Inventory_Type='Service', Item_Type='Service', Stock_Type='Service', Stock_ID=0 where Barcode=@p0", barcode)
            ReturnSold(barcode)
            Dim rep As New Frm_Reports_Sales
            Try
                rep.Show()
                Dialogs.Pump()
                rep.DTP_From.Value = Today
                rep.DTP_TO.Value = Today
                Dim listed = Function(pick As RadioButton)
                                 pick.Checked = True
                                 NoErrors(Sub() Raise(rep, "B_LOAD_RETURNS_Click"))
                                 Return Rows(rep.DG).Count(Function(r) r.Cells("Barcode").Value.ToString = barcode)
                             End Function
                Assert.Equal(1, listed(rep.RB_Services))
                Assert.Equal(1, listed(rep.RB_All))
            Finally
                rep.Close()
            End Try
        End Using
    End Sub

    ''' <summary>On Team Sales, a double-click on the category summary (no client ID column, no row picked) asks for a row; it threw.</summary>
    <Fact>
    Public Sub team_sales_double_click_on_the_summary_asks_for_a_row()
        Login()
        Using d As New Dialogs
            Dim ts As New Frm_Reports_Sales_Team_Sales
            Assert.Empty(OpenForm(ts))
            Click(ts.Button1)
            Raise(ts, "DG_DoubleClick")
            Assert.Equal({"Select the Row to proceed!"}, d.Shown.ToArray())
            ts.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Warehouses Funds: the statement's brought-forward is the first entry's balance before (it showed its credit); a
    ''' later load with no entries clears it (it kept the previous statement's).
    ''' </summary>
    <Fact>
    Public Sub Warehouses_funds_statement_brings_forward_the_balance_before()
        Login()
        Using d As New Dialogs
            Dim f As New Frm_Reports_Warehouses_Funds()
            Assert.Empty(OpenForm(f))
            Dim wh As Object = Scalar("select ID from Setup_Warehouses where Warehouse=@p0 and Delete_Flag='0'", f.CB_Warehouse.Text)
            Table("insert into Warehouse_Fund_Statement (WH_ID, Name, Entry_Date, Debit, Credit, Balance_Before, Balance_After, Source, Action, Account) values (@p0, 'SAFE', @p1, '0', '30', 100, 70, 'Safe', 'Expense Payment', 'CHEQUES')", wh, New Date(2002, 3, 4, 10, 0, 0))
            Choose(f.CB_Account, "CHEQUES")
            f.DTP_From.Value = New Date(2002, 3, 4)
            f.DTP_TO.Value = New Date(2002, 3, 4)
            Click(f.B_Load)
            Assert.Equal(100D, CDec(f.T_Brought_Forward.Text))
            f.DTP_From.Value = New Date(2002, 3, 5)
            f.DTP_TO.Value = New Date(2002, 3, 5)
            Click(f.B_Load)
            Assert.Equal("", f.T_Brought_Forward.Text)
            Assert.Empty(d.Shown)
            f.Close()
        End Using
    End Sub
End Class
