Imports System.IO

''' <summary>Shared steps of the sales tests: a sale through Sales New (the return tests start from it), a stock intake, error capture.</summary>
Friend Module SalesSteps
    ''' <summary>Sells the items to the client for cash through Sales New (client from the look-up, barcode search, line click, Cash).</summary>
    Public Sub SellForCash(d As Dialogs, client As String, barcode As String, printA4 As Boolean, ParamArray more As String())
        d.Shown.Clear()
        Dim so As Frm_Operations_Sales_Order = NewSale(client, {barcode}.Concat(more).ToArray())
        so.CB_Print_A4.Checked = printA4
        d.Answer = DialogResult.Yes
        so.B_Cash.PerformClick()
        Dialogs.Pump(800)
        For Each f As Form In Application.OpenForms.OfType(Of Frm_Accounts_Client_Receipt_Voucher).ToList()
            f.Close()
        Next
    End Sub

    ''' <summary>Sales New for a client (picked in the look-up) with the items added by barcode.</summary>
    Public Function NewSale(client As String, ParamArray items As String()) As Frm_Operations_Sales_Order
        Dim so As Frm_Operations_Sales_Order = Forms.Frm_Operations_Sales_Order
        so.Receiver = "New Order"
        so.Show()
        Dialogs.Pump()
        so.BP_Load_Client.PerformClick()
        Dialogs.Pump()
        Forms.Frm_LookUp.T_LookUp.Text = client
        Forms.Frm_LookUp.B_Search_Click(Nothing, Nothing) ' the user's Enter in the filter box
        PickInLookUp(client)
        For Each item As String In items
            so.T_S_Barcode.Text = item
            so.B_Search.PerformClick()
            Dialogs.Pump()
            so.DG_Main.Rows(0).Selected = True
            so.DG_Main_CellContentClick(Nothing, Nothing)
            Dialogs.Pump()
        Next
        Return so
    End Function

    ''' <summary>New Quotation for a client (picked in the look-up) with the items added by barcode.</summary>
    Public Function NewQuotation(client As String, ParamArray items As String()) As Frm_Operations_Quotation_Order
        Dim qo As Frm_Operations_Quotation_Order = Forms.Frm_Operations_Quotation_Order
        qo.Receiver = "New Order"
        qo.Show()
        PickInLookUp(client)
        AddItems(qo.T_S_Barcode, qo.B_Search, qo.DG_Main, Sub() qo.DG_Main_CellContentClick(Nothing, Nothing), items)
        Return qo
    End Function

    ''' <summary>Online Orders > New Order for a client (picked in the look-up).</summary>
    Public Function NewOnlineOrder(client As String) As Frm_Operations_Online_Order
        NoErrors(Sub() Forms.Frm_Lookup_Online_Orders.Show())
        NoErrors(Sub() Forms.Frm_Lookup_Online_Orders.B_New_Order.PerformClick())
        Dim oo As Frm_Operations_Online_Order = Application.OpenForms.OfType(Of Frm_Operations_Online_Order).Single()
        oo.BP_Load_Client.PerformClick()
        Dialogs.Pump()
        PickInLookUp(client)
        Return oo
    End Function

    ''' <summary>Closes the print previews the steps opened.</summary>
    Public Sub ClosePrints()
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Name.StartsWith("Frm_Print_")).ToList()
            f.Close()
        Next
    End Sub

    ''' <summary>Adds each item to an order form's lines: barcode search, then a click on the line found.</summary>
    Public Sub AddItems(box As TextBox, search As Button, found As DataGridView, pick As Action, ParamArray barcodes As String())
        For Each item As String In barcodes
            box.Text = item
            search.PerformClick()
            Dialogs.Pump()
            found.Rows(0).Selected = True
            NoErrors(pick)
        Next
    End Sub

    ''' <summary>Runs a user's step and fails with the errors the program's handlers threw (Mono would end the program on them).</summary>
    Public Sub NoErrors(stepRun As Action)
        Dim list As New List(Of String)
        Dim h As Threading.ThreadExceptionEventHandler = Sub(s, e) list.Add(e.Exception.GetType().Name & ": " & e.Exception.Message & " " & e.Exception.StackTrace.Split(CChar(vbLf)).FirstOrDefault(Function(l) l.Contains("SyriLix.")))
        AddHandler Application.ThreadException, h
        stepRun()
        Dialogs.Pump()
        RemoveHandler Application.ThreadException, h
        Assert.True(list.Count = 0, String.Join(vbLf, list))
    End Sub

    ''' <summary>Intake leaves its purchase order open (hidden, unsaved): dropped, so that leaving the program later is not refused.</summary>
    Public Function Intake(d As Dialogs, weight As String) As String
        Dim barcode As String = IntakeGoldItem(d, weight, "10")
        For Each po As Frm_Operations_Gold_Silver_PO In Application.OpenForms.OfType(Of Frm_Operations_Gold_Silver_PO).ToList()
            po.Dispose()
        Next
        Return barcode
    End Function
End Module

''' <summary>Sales orders and invoices, returns, quotations, consignment, layaway, simulation, wholesale, online orders.</summary>
<Collection("Program")>
Public Class SalesTests

    ''' <summary>
    ''' Two gold pieces sold for cash through Sales New (total their sum); the invoice print shows and exports
    ''' its rows. With Dynamic Print Layouts off and no Invoice_Layout (the seed), PRINT A4's preview shows the default report's
    ''' rows (it was blank).
    ''' </summary>
    <Fact>
    Public Sub Sales_order_cash_invoice_prints_and_exports()
        Login()
        Dim client As String = Unique("SO CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs
            Dim barcode As String = Intake(d, "3"), second As String = Intake(d, "1")
            SellForCash(d, client, barcode, True, second)
            Assert.Empty(d.Shown)
            Dim lines As DataTable = Table("select Final_Price from Order_Details where Barcode in (@p0, @p1) and Delete_Flag='0'", barcode, second)
            Assert.Equal(2, lines.Rows.Count)
            Assert.Equal(lines.Rows.Cast(Of DataRow).Sum(Function(r) CDec(r(0))), CDec(Scalar("select Total from Order_Main where C_ID=(select ID from Clients where Name=@p0)", client)))
            Assert.Equal(0D, CDec(Scalar("select Qty from Inventory where Barcode=@p0", barcode)))

            Dim print As Frm_Print_Invoice_A4_Dynamic = Application.OpenForms.OfType(Of Frm_Print_Invoice_A4_Dynamic).Single()
            Dim grid As DataGridView = print.CrystalReportViewer1.Controls.OfType(Of DataGridView).First()
            Assert.Equal({barcode, second}.OrderBy(Function(b) b), grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("Barcode").Value.ToString).OrderBy(Function(b) b))
            Assert.Equal(client, grid.Rows(0).Cells("Client_Name").Value.ToString)
            ' Each printed line names its piece's picture (the item's Image_File_Directory), not its weight text.
            Assert.Equal(Scalar("select Image_File_Directory from Inventory where Barcode=@p0", barcode).ToString, grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso r.Cells("Barcode").Value.ToString = barcode).Cells("image").Value.ToString)
            Dim dir As String = Path.Combine(Path.GetTempPath(), "t2-inv-" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
            Forms.Frm_Main.Invoice_Directory = dir
            print.Export_Invoice()
            Assert.Contains(client, File.ReadAllText(Directory.GetFiles(dir, "INV*.pdf").Single()))
            print.Close()
            Dim third As String = Intake(d, "2"), layouts As String = Forms.Frm_Main.Dynamic_Print_Layouts
            Forms.Frm_Main.Dynamic_Print_Layouts = "0"
            Try
                SellForCash(d, client, third, True)
            Finally
                Forms.Frm_Main.Dynamic_Print_Layouts = layouts
            End Try
            Dim plain As Frm_Print_Invoice_A4 = Application.OpenForms.OfType(Of Frm_Print_Invoice_A4).Single()
            Assert.Equal(third, plain.CrystalReportViewer1.Controls.OfType(Of DataGridView).First().Rows(0).Cells("Barcode").Value.ToString)
            plain.Close()
        End Using
    End Sub

    ''' <summary>With a piece whose loss was left empty (stock taken in without one): Sales New takes it at the price of the same piece with no loss (the empty loss threw and the line was not added), and sells it for cash.</summary>
    <Fact>
    Public Sub Sales_order_takes_a_piece_without_loss()
        Login()
        Dim client As String = Unique("SO NO LOSS")
        NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim withLoss As String = Intake(d, "2"), noLoss As String = Intake(d, "2")
            Scalar("update Inventory set G_Loss=NULL where Barcode=@p0", noLoss)
            SellForCash(d, client, withLoss, False, noLoss)
            Dim price = Function(b As String) CDec(Scalar("select Final_Price from Order_Details where Barcode=@p0 and Delete_Flag='0'", b))
            Assert.True(price(withLoss) > 0D)
            Assert.Equal(price(withLoss), price(noLoss))
            Assert.Equal(0D, CDec(Scalar("select Qty from Inventory where Barcode=@p0", noLoss)))
        End Using
    End Sub

    ''' <summary>With a fixed-price piece whose silver equivalent was left empty: Sales New takes it at its fixed price (the empty silver threw and the line was not added), and sells it for cash.</summary>
    <Fact>
    Public Sub Sales_order_takes_a_fixed_price_piece_without_silver()
        Login()
        Dim client As String = Unique("SO NO SILVER")
        NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim barcode As String = Intake(d, "3")
            Scalar("update Inventory set Inventory_Type='Production', Fixed_Selling_Price='1', T_Equivalent_Gold_18K=3, T_Equivalent_Silver_952=NULL, T_Equivalent_Platinum=0, T_Total_Labor=30, T_Total_Diamonds_Stones=100, T_Overall_Cost=200, T_Total_Cost=200, T_Profit_Percentage=50, T_Total_Selling=300, T_Overall_Selling=300, T_Total_Selling_WS=300 where Barcode=@p0", barcode)
            SellForCash(d, client, barcode, False)
            Assert.Equal(300D, CDec(Scalar("select Final_Price from Order_Details where Barcode=@p0 and Delete_Flag='0'", barcode)))
            Assert.Equal(0D, CDec(Scalar("select Qty from Inventory where Barcode=@p0", barcode)))
        End Using
    End Sub

    ''' <summary>
    ''' Sales New's secondary-currency price typed from its first character: a lone minus sign or decimal point leaves the
    ''' new price as it is (each threw in the box's TextChanged), and ".5" at a rate of 1500 (Multiply) makes it 750.
    ''' </summary>
    <Fact>
    Public Sub Sales_order_secondary_price_is_typed_from_its_first_character()
        Login()
        Dim main As Frm_Main = Forms.Frm_Main
        Dim control As String = main.Currency_Control, rate As String = main.LBP_RATE_SELL
        main.Currency_Control = "Multiply"
        Try
            Using d As New Dialogs
                Dim so As Frm_Operations_Sales_Order = Forms.Frm_Operations_Sales_Order
                so.Receiver = "New Order"
                so.Show()
                Dialogs.Pump()
                main.LBP_RATE_SELL = "1500" ' the form's Load reads the rates
                so.T_New_Price.Text = "20"
                For Each typed As String In {"-", "", "."}
                    NoErrors(Sub() so.T_Price_Secondary.Text = typed)
                    Assert.Equal("20", so.T_New_Price.Text)
                Next
                so.T_Price_Secondary.Text = ".5"
                Assert.Equal(750D, CDec(so.T_New_Price.Text))
                so.Close()
            End Using
        Finally
            main.Currency_Control = control
            main.LBP_RATE_SELL = rate
        End Try
    End Sub

    ''' <summary>
    ''' An order settled by MIXED PAYMENT, half cash and half by card in its popup: the invoice is saved, the client owes
    ''' nothing, and the receipt voucher the popup fills banks the card half less the card's rate.
    ''' </summary>
    <Fact>
    Public Sub Mixed_payment_settles_the_order_in_cash_and_by_card()
        Login()
        Dim client As String = Unique("MIX CLIENT"), card As String = Unique("MIXCARD")
        Dim cid As String = NewClient(client, "0")
        Dim account As String = Scalar("insert into Setup_Accounts (Account, Balance, Delete_Flag) values (@p0, '0', '0'); select scope_identity()", Unique("MIX BANK")).ToString
        For Each c As String In {card, card & "B"} ' the card grid is shown with two cards or more
            Table("insert into Setup_Cards_Type (Card_Type, Rate, A_ID, Delete_Flag) values (@p0, '2', @p1, '0')", c, account)
        Next
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim so As Frm_Operations_Sales_Order = NewSale(client, Intake(d, "5"))
            Dim mixed As DataGridViewRow = so.DG_CARD.Rows.Cast(Of DataGridViewRow).Single(Function(r) "" & r.Cells(0).Value = "0")
            mixed.Selected = True
            NoErrors(Sub() Raise(so, "DG_CARD_CellContentClick", New DataGridViewCellEventArgs(1, mixed.Index)))
            Dim popup As Frm_Popup_Mixed_Payment = Application.OpenForms.OfType(Of Frm_Popup_Mixed_Payment).Single()
            Dim total As Decimal = CDec(so.T_Total.Text)
            For Each r As DataGridViewRow In popup.DG.Rows.Cast(Of DataGridViewRow).Where(Function(x) Not x.IsNewRow)
                If r.Cells("PAYMENT TYPE").Value.ToString = "CASH" Then r.Cells("AMOUNT").Value = CStr(total / 2)
                If r.Cells("PAYMENT TYPE").Value.ToString = card Then r.Cells("AMOUNT").Value = CStr(total / 2)
            Next
            NoErrors(Sub() popup.B_CSAVE_PAYMENT.PerformClick())
            For Each f As Form In Application.OpenForms.OfType(Of Frm_Accounts_Client_Receipt_Voucher).ToList()
                f.Close()
            Next
            Assert.Equal(0D, CDec(Scalar("select Account_Balance from Clients where ID=@p0", cid)))
            Assert.Equal(Math.Round(total / 2 * 0.98D, 2), CDec(Scalar("select Balance from Setup_Accounts where ID=@p0", account)))
            Assert.NotEqual("0", Scalar("select I_ID from Order_Main where C_ID=@p0", cid).ToString)
        End Using
    End Sub

    ''' <summary>A ruby of 2 ct in the gems stock (bought at 300, sold at 500 a carat), of its own category and supplier.</summary>
    Private Shared Function NewStone() As String
        Dim tag As String = Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper
        Scalar("insert into Stones_Inventory (S_ID, CT_ID, Barcode, Description, Carat, Stones_Qty, Cut, Clarity, Color, Stone_Size, Warehouse, Delete_Flag, Sell_Stone_Per_Piece, NoStones_Flag, Certificate_Flag, Secondary_Currency_Flag, Purchase_Price_Carat_After_Discount, Selling_Price_Carat_After_Discount, Entry_Date) values (@p0, @p1, @p2, 'Ruby', 2, 1, 'Oval', 'VS', 'Red', '', 'MAIN', '0', '0', '0', '0', '0', 300, 500, getdate())",
               NewSupplier("GEM SUPP " & tag), NewCategory("GEM " & tag, "S" & tag), "S" & tag)
        Return "S" & tag
    End Function

    ''' <summary>A stone from the gems stock (2 ct at 500 a carat) sold on credit through Sales New: the invoice holds its line of 1000.</summary>
    <Fact>
    Public Sub Sales_order_sells_a_stone()
        Login()
        Dim client As String = Unique("GEM SALE CLIENT")
        Dim clientId As String = NewClient(client, "0")
        Dim barcode As String = NewStone()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim so As Frm_Operations_Sales_Order = Forms.Frm_Operations_Sales_Order
            so.Receiver = "New Order"
            so.Show()
            so.BP_Load_Client.PerformClick()
            PickInLookUp(client)
            so.RB_Gems_Inventory.Checked = True
            so.T_Carat.Text = "2"
            so.T_Stone_Qty.Text = "1"
            AddItems(so.T_S_Barcode, so.B_Search, so.DG_Main, Sub() so.DG_Main_CellContentClick(Nothing, Nothing), barcode)
            NoErrors(Sub() so.B_Credit_Order.PerformClick())
            Assert.False(so.Visible, String.Join("|", d.Shown))
            Assert.Equal(1000D, CDec(Scalar("select Final_Price from Order_Details where Barcode=@p0 and Delete_Flag='0'", barcode)))
            Assert.Equal(1000D, CDec(Scalar("select Total from Order_Main where C_ID=@p0 and I_ID<>'0'", clientId)))
            ClosePrints()
        End Using
    End Sub

    ''' <summary>
    ''' Bulk gold sold by weight: in Sales New and in New Quotation, just opened (the Proceed button still shows
    ''' its designer caption), 5 g of a 20 g bulk item weighed in and proceeded make a line of 5 g; the sale takes the 5 g
    ''' out of the stock, the quotation leaves it.
    ''' </summary>
    <Fact>
    Public Sub Bulk_gold_is_sold_and_quoted_by_weight()
        Login()
        Dim client As String = Unique("BULK CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim bulk As String = Intake(d, "20")
            Scalar("update Inventory set G_Item_Type='Bulk' where Barcode=@p0", bulk)
            Dim so As Frm_Operations_Sales_Order = Forms.Frm_Operations_Sales_Order
            so.Receiver = "New Order"
            so.Show()
            so.BP_Load_Client.PerformClick()
            PickInLookUp(client)
            AddItems(so.T_S_Barcode, so.B_Search, so.DG_Main, Sub() so.DG_Main_CellContentClick(Nothing, Nothing), bulk)
            so.T_Weight.Text = "5"
            NoErrors(Sub() Click(so.B_Proceed))
            Assert.Equal(5D, CDec(Scalar("select Weight_Gold from Order_Details where Barcode=@p0 and Delete_Flag='0'", bulk)))
            Assert.Equal(15D, CDec(Scalar("select G_Weight_Gold from Inventory where Barcode=@p0", bulk)))
            NoErrors(Sub() so.B_Credit_Order.PerformClick())
            For Each f As Form In Application.OpenForms.OfType(Of Frm_Accounts_Client_Receipt_Voucher).ToList()
                f.Close() ' the voucher the sale opened (an open one stops the quotation's close)
            Next
            Dim qo As Frm_Operations_Quotation_Order = Forms.Frm_Operations_Quotation_Order
            qo.Receiver = "New Order"
            qo.Show()
            PickInLookUp(client)
            AddItems(qo.T_S_Barcode, qo.B_Search, qo.DG_Main, Sub() qo.DG_Main_CellContentClick(Nothing, Nothing), bulk)
            qo.T_Weight.Text = "5"
            NoErrors(Sub() Click(qo.B_Proceed))
            Assert.Equal(5D, CDec(Scalar("select Weight_Gold from Quotation_Details where Barcode=@p0 and Delete_Flag='0'", bulk)))
            Assert.Equal(15D, CDec(Scalar("select G_Weight_Gold from Inventory where Barcode=@p0", bulk)))
            NoErrors(Sub() qo.B_Credit_Order.PerformClick())
            Assert.False(qo.Visible, String.Join("|", d.Shown))
            ClosePrints()
        End Using
    End Sub

    ''' <summary>
    ''' Print Certificate: a line of a sale picked, with its price included and appraised at 999, stages the line's
    ''' certificate (its barcode, the client and the price statement) and opens the certificate print.
    ''' </summary>
    <Fact>
    Public Sub Sales_order_line_certificate_is_printed()
        Login()
        Dim client As String = Unique("CERT CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim barcode As String = Intake(d, "3")
            Dim so As Frm_Operations_Sales_Order = Forms.Frm_Operations_Sales_Order
            so.Receiver = "New Order"
            so.Show()
            so.BP_Load_Client.PerformClick()
            PickInLookUp(client)
            AddItems(so.T_S_Barcode, so.B_Search, so.DG_Main, Sub() so.DG_Main_CellContentClick(Nothing, Nothing), barcode)
            so.DG_Details.ClearSelection()
            so.DG_Details.Rows(0).Selected = True
            so.DG_Details_CellContentClick(Nothing, Nothing)
            so.CB_Include_Price.Checked = True
            so.T_Appraised_Price.Text = "999"
            NoErrors(Sub() Click(so.B_Print_Certificate))
            Dim cert As DataRow = Table("select Ref_Number, Name, Price from Z_Certificate where Counter=@p0", Forms.Frm_Main.Counter).Rows.Cast(Of DataRow).Single()
            Assert.Equal({barcode, client}, {cert("Ref_Number").ToString, cert("Name").ToString})
            Assert.EndsWith(" 999", cert("Price").ToString)
            Application.OpenForms.OfType(Of Frm_Print_Certificate_Dynamic).Single().Close()
            NoErrors(Sub() so.B_Credit_Order.PerformClick())
            ClosePrints()
        End Using
    End Sub

    ''' <summary>With the charges split: a piece set with stones (0.5, 0.2 and 0.1 ct) sold on credit prints each stone weight in its place.</summary>
    <Fact>
    Public Sub Sales_order_with_split_charges_prints_the_stone_weights()
        Login()
        Dim client As String = Unique("SPLIT CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim barcode As String = Intake(d, "3")
            Scalar("update Inventory set Inventory_Type='Production', MD_Carat=0.5, OD_Carat=0.2, CS_Carat=0.1, T_Equivalent_Gold_18K=3, T_Equivalent_Silver_952=0, T_Equivalent_Platinum=0, T_Total_Labor=30, T_Total_Diamonds_Stones=100, T_Overall_Cost=200, T_Total_Cost=200, T_Profit_Percentage=50, T_Total_Selling=300, T_Overall_Selling=300, T_Total_Selling_WS=300 where Barcode=@p0", barcode) ' priced as a produced piece
            Dim so As Frm_Operations_Sales_Order = NewSale(client, barcode)
            so.CB_Split_Charges.Checked = True
            so.CB_Print_A4.Checked = True
            NoErrors(Sub() so.B_Credit_Order.PerformClick())
            Dim print As Frm_Print_Invoice_A4_Dynamic = Application.OpenForms.OfType(Of Frm_Print_Invoice_A4_Dynamic).Single()
            Dim line As DataGridViewRow = print.CrystalReportViewer1.Controls.OfType(Of DataGridView).First().Rows(0)
            Assert.Equal({0.5D, 0.2D, 0.1D}, {"Weight_Diamond_A", "Weight_Diamond_B", "Weight_SO"}.Select(Function(c) CDec(line.Cells(c).Value)))
            For Each f As Form In Application.OpenForms.OfType(Of Frm_Accounts_Client_Receipt_Voucher).ToList()
                f.Close()
            Next
            ClosePrints()
        End Using
    End Sub

    ''' <summary>With the charges split: a consignment closed with PRINT A4 prints the split layout (it printed the plain one).</summary>
    <Fact>
    Public Sub Consignment_with_split_charges_prints_the_split_layout()
        Login()
        Dim client As String = Unique("SPLIT MEMO CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim co As Frm_Operations_Consignment_Order = NewConsignment(client, Intake(d, "2"))
            co.CB_Split_Charges.Checked = True
            co.CB_Print_A4.Checked = True
            NoErrors(Sub() co.B_Credit_Order.PerformClick())
            Dim print As Frm_Print_Consignment_Dynamic = Application.OpenForms.OfType(Of Frm_Print_Consignment_Dynamic).Single()
            Dim dir As String = Path.Combine(Path.GetTempPath(), "t38-con-" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
            Forms.Frm_Main.Invoice_Directory = dir
            print.Export_Invoice()
            Assert.Contains("(CR_Consignment_Split)", File.ReadAllText(Directory.GetFiles(dir, "CON*.pdf").Single()))
            ClosePrints()
        End Using
    End Sub

    ''' <summary>
    ''' Bill Item (setting Bill_Item 1): of a held order reopened from Open Orders, one line billed on its own moves to a
    ''' new order numbered after the day's last one, so the order held after it keeps only its own line; all three are then closed.
    ''' </summary>
    <Fact>
    Public Sub Bill_item_moves_a_line_to_a_new_order_of_its_own()
        Login()
        Dim client As String = Unique("BILL CLIENT")
        NewClient(client, "0")
        Dim kept As String = Forms.Frm_Main.Bill_Item
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim stay As String = Intake(d, "2"), billed As String = Intake(d, "1"), other As String = Intake(d, "3")
            Dim first As Frm_Operations_Sales_Order = NewSale(client, stay, billed)
            Dim firstOrder As String = first.O_ID
            first.Close()
            NewSale(client, other).Close()
            Dim reopen As Func(Of String, Frm_Operations_Sales_Order) =
                Function(order)
                    Dim lo As Frm_LookUp_Orders = Forms.Frm_LookUp_Orders
                    lo.Show()
                    Dim row As DataGridViewRow = lo.DG_Open_Orders.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso r.Cells("Name").Value.ToString = client AndAlso r.Cells("Order#").Value.ToString = order)
                    lo.DG_Open_Orders.ClearSelection()
                    row.Selected = True
                    NoErrors(Sub() Raise(lo, "DG_Open_Orders_CellContentClick", New DataGridViewCellEventArgs(0, row.Index)))
                    Return Application.OpenForms.OfType(Of Frm_Operations_Sales_Order).Single()
                End Function
            Dim lines As Func(Of Frm_Operations_Sales_Order, String()) = Function(f) f.DG_Details.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("Barcode").Value.ToString).OrderBy(Function(b) b).ToArray()
            Forms.Frm_Main.Bill_Item = "1"
            Try
                Dim so As Frm_Operations_Sales_Order = reopen(firstOrder)
                so.DG_Details.ClearSelection()
                so.DG_Details.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso r.Cells("Barcode").Value.ToString = billed).Selected = True
                so.DG_Details_CellContentClick(Nothing, Nothing)
                NoErrors(Sub() so.B_BILL_ITEM.PerformClick())
            Finally
                Forms.Frm_Main.Bill_Item = kept
            End Try
            Forms.Frm_LookUp_Orders.Close()
            Dim orders As String() = {stay, billed, other}.Select(Function(b) Scalar("select O_ID from Order_Details where Barcode=@p0 and Delete_Flag='0'", b).ToString).ToArray()
            Assert.Equal(3, orders.Distinct().Count())
            For i As Integer = 0 To 2
                Dim held As Frm_Operations_Sales_Order = reopen(orders(i))
                Assert.Equal({{stay, billed, other}(i)}, lines(held))
                NoErrors(Sub() held.B_Credit_Order.PerformClick())
                For Each f As Form In Application.OpenForms.OfType(Of Frm_Accounts_Client_Receipt_Voucher).ToList()
                    f.Close()
                Next
                ClosePrints()
                Forms.Frm_LookUp_Orders.Close()
            Next
        End Using
    End Sub

    ''' <summary>Opens the Sales Return of the invoice that sold the barcode (invoice look-up by barcode, first row clicked).</summary>
    Private Shared Function OpenReturn(barcode As String) As Frm_Operations_Return
        Dim lk As Frm_lookUp_Invoice = Forms.Frm_lookUp_Invoice
        lk.receiver = "RETURN"
        lk.Show()
        Dialogs.Pump()
        lk.T_Barcode.Text = barcode
        lk.B_Search.PerformClick()
        lk.DG.ClearSelection()
        lk.DG.Rows(0).Selected = True
        NoErrors(Sub() lk.DG_CellContentClick(Nothing, Nothing))
        Return Application.OpenForms.OfType(Of Frm_Operations_Return).Single()
    End Function

    ''' <summary>
    ''' Sales Return of two pieces of an invoice (Sales Order > Sales Return, invoice look-up by barcode): more than was
    ''' sold is refused; one piece returned puts the stock back and writes the return line, then the other; Save numbers the
    ''' return, credits the client the total rounded to whole units, prints the return with its lines and, with Refund
    ''' ticked, opens the client's payment voucher for the balance left.
    ''' </summary>
    <Fact>
    Public Sub Sales_return_puts_the_item_back_and_credits_the_client()
        Login()
        Dim client As String = Unique("RET CLIENT")
        Dim clientId As String = NewClient(client, "0")
        Using d As New Dialogs
            Dim barcode As String = Intake(d, "2"), second As String = Intake(d, "1")
            SellForCash(d, client, barcode, False, second)
            Dim balanceBefore As Decimal = CDec(Scalar("select Account_Balance from Clients where ID=@p0", clientId))
            Dim price As Decimal = CDec(Scalar("select Final_Price from Order_Details where Barcode=@p0", barcode))
            Dim price2 As Decimal = CDec(Scalar("select Final_Price from Order_Details where Barcode=@p0", second))
            d.Shown.Clear()
            Dim ret As Frm_Operations_Return = OpenReturn(barcode)
            ret.T_Item_Qty.Text = "2"
            Dim pick As Action(Of String) = Sub(b) ret.DG_Buffer.Rows.Cast(Of DataGridViewRow).First(Function(r) Not r.IsNewRow AndAlso r.Cells("Barcode").Value.ToString = b).Selected = True
            pick(barcode)
            ret.DG_Buffer_CellContentClick(Nothing, Nothing)
            Assert.Equal({"Requested Qty can't be refunded, check if the Qty is greater than the qty sold"}, d.Shown)
            Assert.Equal(0D, CDec(Scalar("select Qty from Inventory where Barcode=@p0", barcode)))
            ret.T_Item_Qty.Text = "1"
            d.Answer = DialogResult.No
            ret.DG_Buffer.ClearSelection()
            pick(barcode)
            d.Shown.Clear()
            ret.DG_Buffer_CellContentClick(Nothing, Nothing)
            Dialogs.Pump()
            Assert.Equal({"Do you want to print the Item Barcode ?"}, d.Shown)
            d.Shown.Clear()
            Assert.Equal(1D, CDec(Scalar("select Qty from Inventory where Barcode=@p0", barcode)))
            Assert.Equal(0D, CDec(Scalar("select Qty_R from Order_Details where Barcode=@p0", barcode)))
            Assert.Equal(1, ret.DG_Return_Details.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            ret.DG_Buffer.ClearSelection()
            pick(second)
            NoErrors(Sub() ret.DG_Buffer_CellContentClick(Nothing, Nothing))
            Assert.Equal({"Do you want to print the Item Barcode ?"}, d.Shown)
            d.Shown.Clear()
            Assert.Equal(2, ret.DG_Return_Details.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            ret.CB_Print_A4.Checked = True
            ret.CB_REFUND.Checked = True
            NoErrors(Sub() ret.B_Save.PerformClick())
            Assert.Empty(d.Shown)
            Assert.False(ret.Visible)
            Dim credit As Decimal = Math.Round((price + price2) / 100D, 2) * 100D
            Dim refund As Frm_Accounts_Client_Payment_Voucher = Application.OpenForms.OfType(Of Frm_Accounts_Client_Payment_Voucher).Single()
            Assert.Equal({clientId, client}, {refund.T_C_ID.Text, refund.T_NAME.Text})
            Assert.Equal(balanceBefore - credit, Math.Round(CDec(refund.T_Account_USD.Text), 2))
            refund.Close()
            Dim print As Frm_Print_Sales_Return = Application.OpenForms.OfType(Of Frm_Print_Sales_Return).Single()
            Dim grid As DataGridView = print.CrystalReportViewer1.Controls.OfType(Of DataGridView).First()
            Assert.Equal({barcode, second}.OrderBy(Function(b) b), grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("Type_Stone").Value.ToString).OrderBy(Function(b) b))
            Assert.Equal(client, grid.Rows(0).Cells("Client").Value.ToString)
            print.Close()
            Dim line As DataTable = Table("select r.Return_Number, r.Final_Price, h.C_ID from Order_Return_Details r, Order_Details o, Order_Return h where r.OD_ID=o.ID and o.Barcode=@p0 and h.Return_Number=r.Return_Number", barcode)
            Assert.Equal(1, line.Rows.Count)
            Assert.NotEqual("0", line.Rows(0)("Return_Number").ToString)
            Assert.Equal(price, CDec(line.Rows(0)("Final_Price")))
            Assert.Equal(clientId, line.Rows(0)("C_ID").ToString)
            Assert.Equal(balanceBefore - credit, CDec(Scalar("select Account_Balance from Clients where ID=@p0", clientId)))
            Assert.Equal(credit, CDec(Scalar("select Credit from Client_Statement where C_ID=@p0 and Reference='INV RETURN'", clientId)))
        End Using
    End Sub

    ''' <summary>
    ''' A returned piece's line cancelled (CANCEL RETURN) on a shop that syncs its web stock but has no web shop
    ''' settings: the cancellation is kept, the piece leaves stock again and the return line is deleted.
    ''' </summary>
    <Fact>
    Public Sub Sales_return_cancelled_with_stock_sync_and_no_shop_settings()
        Login()
        Dim client As String = Unique("RETC CLIENT")
        NewClient(client, "0")
        Dim kept As String() = {Forms.Frm_Main.Sync_Website_Qty, Forms.Frm_Main.Website_Integration_URL}
        Using d As New Dialogs
            Dim barcode As String = Intake(d, "1")
            SellForCash(d, client, barcode, False)
            Dim ret As Frm_Operations_Return = OpenReturn(barcode)
            ret.T_Item_Qty.Text = "1"
            d.Answer = DialogResult.No
            ret.DG_Buffer.ClearSelection()
            ret.DG_Buffer.Rows(0).Selected = True
            NoErrors(Sub() ret.DG_Buffer_CellContentClick(Nothing, Nothing))
            Assert.Equal(1D, CDec(Scalar("select Qty from Inventory where Barcode=@p0", barcode)))
            d.Answer = DialogResult.Yes
            d.Shown.Clear()
            Forms.Frm_Main.Sync_Website_Qty = "1"
            Forms.Frm_Main.Website_Integration_URL = ""
            Try
                ret.DG_Return_Details.Rows(0).Selected = True
                Raise(ret, "DG_Return_Details_CellContentClick", New DataGridViewCellEventArgs(0, 0))
                NoErrors(Sub() Click(ret.B_Cancel_Return))
            Finally
                Forms.Frm_Main.Sync_Website_Qty = kept(0)
                Forms.Frm_Main.Website_Integration_URL = kept(1)
            End Try
            Assert.Contains("Return Cancellation successfully done.", d.Shown)
            Assert.Equal(0D, CDec(Scalar("select Qty from Inventory where Barcode=@p0", barcode)))
            Assert.Equal("1", Scalar("select r.Delete_Flag from Order_Return_Details r, Order_Details o where r.OD_ID=o.ID and o.Barcode=@p0", barcode).ToString.Trim)
            ret.Close()
        End Using
    End Sub

    ''' <summary>
    ''' A stone sold through Sales New (2 ct, 1 stone) returned whole: the return line records the one stone returned,
    ''' not the stones left in stock; the return is then cancelled.
    ''' </summary>
    <Fact>
    Public Sub Sales_return_of_a_stone_records_the_stones_returned()
        Login()
        Dim client As String = Unique("GEM RET CLIENT")
        NewClient(client, "0")
        Dim barcode As String = NewStone()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim so As Frm_Operations_Sales_Order = Forms.Frm_Operations_Sales_Order
            so.Receiver = "New Order"
            so.Show()
            so.BP_Load_Client.PerformClick()
            PickInLookUp(client)
            so.RB_Gems_Inventory.Checked = True
            so.T_Carat.Text = "2"
            so.T_Stone_Qty.Text = "1"
            AddItems(so.T_S_Barcode, so.B_Search, so.DG_Main, Sub() so.DG_Main_CellContentClick(Nothing, Nothing), barcode)
            NoErrors(Sub() so.B_Credit_Order.PerformClick())
            ClosePrints()
            Dim ret As Frm_Operations_Return = OpenReturn(barcode)
            ret.T_Carat.Text = "2"
            ret.T_Qty.Text = "1"
            d.Answer = DialogResult.No
            ret.DG_Buffer.ClearSelection()
            ret.DG_Buffer.Rows(0).Selected = True
            NoErrors(Sub() ret.DG_Buffer_CellContentClick(Nothing, Nothing))
            Assert.Equal(1D, CDec(Scalar("select r.Qty from Order_Return_Details r, Order_Details o where r.OD_ID=o.ID and o.Barcode=@p0", barcode)))
            d.Answer = DialogResult.Yes
            ret.DG_Return_Details.Rows(0).Selected = True
            Raise(ret, "DG_Return_Details_CellContentClick", New DataGridViewCellEventArgs(0, 0))
            NoErrors(Sub() Click(ret.B_Cancel_Return))
            ret.Close()
        End Using
    End Sub

    ''' <summary>
    ''' New Quotation for a client with two items in stock (an empty one can't be closed), closed (saved): the quotation is
    ''' numbered, both lines written (one piece's loss left empty) and its total their sum, the stock untouched, its A4
    ''' print shows the lines, and
    ''' Re-Print Quotation lists it by an item's barcode (after a search that found none).
    ''' </summary>
    <Fact>
    Public Sub Quotation_saves_prints_and_is_listed()
        Login()
        Dim client As String = Unique("QUOTE CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim barcode As String = Intake(d, "4"), second As String = Intake(d, "2")
            Scalar("update Inventory set G_Loss=NULL where Barcode=@p0", second) ' a piece whose loss was left empty
            d.Shown.Clear()
            Dim qo As Frm_Operations_Quotation_Order = Forms.Frm_Operations_Quotation_Order
            qo.Receiver = "New Order"
            NoErrors(Sub() qo.Show())
            Forms.Frm_LookUp.T_LookUp.Text = client
            Forms.Frm_LookUp.B_Search_Click(Nothing, Nothing)
            PickInLookUp(client)
            Assert.Equal(client, qo.T_Client_Name.Text)
            qo.B_Credit_Order.PerformClick()
            Assert.Equal({"You Can't Close and empty Invoice"}, d.Shown)
            d.Shown.Clear()
            AddItems(qo.T_S_Barcode, qo.B_Search, qo.DG_Main, Sub() qo.DG_Main_CellContentClick(Nothing, Nothing), barcode, second)
            qo.CB_Print_A4.Checked = True
            NoErrors(Sub() qo.B_Credit_Order.PerformClick())
            Assert.Equal(1, d.Shown.Count)
            Assert.StartsWith("Are you sure you want to Close Order #", d.Shown(0))
            Assert.False(qo.Visible)
            Dim quote As DataTable = Table("select m.I_ID, d.Final_Price, m.Total from Quotation_Main m, Quotation_Details d where d.Barcode in (@p0, @p1) and d.Entry_Date=m.O_Date and m.Delete_Flag='0'", barcode, second)
            Assert.Equal(2, quote.Rows.Count)
            Assert.Equal(quote.Rows.Cast(Of DataRow).Sum(Function(r) CDec(r("Final_Price"))), CDec(quote.Rows(0)("Total")))
            Dim number As String = quote.Rows(0)("I_ID").ToString
            Assert.NotEqual("0", number)
            Assert.Equal(1D, CDec(Scalar("select Qty from Inventory where Barcode=@p0", barcode)))

            Dim print As Form = Application.OpenForms.Cast(Of Form).Single(Function(f) TypeOf f Is Frm_Print_Quotation_A4_Dynamic OrElse TypeOf f Is Frm_Print_Quotation_A4)
            Dim grid As DataGridView = print.Controls.Find("CrystalReportViewer1", True).Single().Controls.OfType(Of DataGridView).First()
            For Each item As String In {barcode, second}
                Assert.Contains(grid.Rows.Cast(Of DataGridViewRow), Function(r) Not r.IsNewRow AndAlso r.Cells.Cast(Of DataGridViewCell).Any(Function(c) c.Value IsNot Nothing AndAlso c.Value.ToString = item))
            Next
            ' Each printed line carries its piece's weight text (e.g. "18K 4g"), as the sales invoice does.
            Dim weightText As String = Scalar("select Invoice_Text from Quotation_Details where Barcode=@p0 and Delete_Flag='0'", barcode).ToString
            Dim printed As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso r.Cells("Barcode").Value.ToString = barcode)
            Assert.Equal(weightText, printed.Cells("Weight_String").Value.ToString)
            ' ... and names the item's picture (its Image_File_Directory), not its weight text.
            Assert.Equal(Scalar("select Image_File_Directory from Inventory where Barcode=@p0", barcode).ToString, printed.Cells("image").Value.ToString)
            print.Close()

            Dim lk As Frm_LookUp_Quotation = Forms.Frm_LookUp_Quotation
            lk.receiver = "Report"
            NoErrors(Sub() lk.Show())
            lk.T_Barcode.Text = barcode & "X"
            lk.Button1_Click(Nothing, Nothing)
            Assert.Empty(lk.DG.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow))
            lk.T_Barcode.Text = barcode
            NoErrors(Sub() lk.Button1_Click(Nothing, Nothing))
            Dim listed As DataGridViewRow() = lk.DG.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToArray()
            Assert.Single(listed)
            Assert.Equal(number, listed(0).Cells("QUOTATION#").Value.ToString)
            Assert.Equal(client, listed(0).Cells("CLIENT").Value.ToString)
            ' Opened from the list, the quotation shows its lines again (the counter that made it was not handed on: none).
            lk.DG.ClearSelection()
            listed(0).Selected = True
            NoErrors(Sub() lk.DG_CellContentClick(Nothing, Nothing))
            qo = Application.OpenForms.OfType(Of Frm_Operations_Quotation_Order).Single()
            Assert.Equal(2, qo.DG_Details.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            qo.Close()
        End Using
    End Sub

    ''' <summary>A new quotation, closed, writes its client statement line under the number it was just given, not 0.</summary>
    <Fact>
    Public Sub Quotation_statement_line_carries_its_new_number()
        Login()
        Dim client As String = Unique("QUOTE NUMBER CLIENT")
        Dim clientId As String = NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim barcode As String = Intake(d, "2")
            NoErrors(Sub() NewQuotation(client, barcode).B_Credit_Order.PerformClick())
            Dim number As String = Scalar("select m.I_ID from Quotation_Main m, Quotation_Details d where d.Barcode=@p0 and d.Entry_Date=m.O_Date", barcode).ToString
            Assert.NotEqual("0", number)
            Assert.Equal(number, Scalar("select R_ID from Client_Statement where C_ID=@p0 and Reference='Quotation Order'", clientId).ToString)
            ClosePrints()
        End Using
    End Sub

    ''' <summary>
    ''' Quotation > Open Orders: a new quotation with an item, closed unsaved, is kept for its client and listed; a click
    ''' reopens it with its line, and closing it then numbers it.
    ''' </summary>
    <Fact>
    Public Sub Quotation_left_open_is_listed_and_reopened()
        Login()
        Dim client As String = Unique("HELD QUOTE CLIENT")
        Dim clientId As String = NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim barcode As String = Intake(d, "2")
            Dim qo As Frm_Operations_Quotation_Order = NewQuotation(client, barcode)
            qo.Close()
            Dim open As Frm_Lookup_Quotation_Orders = Forms.Frm_Lookup_Quotation_Orders
            NoErrors(Sub() open.Show())
            Dim held As DataGridViewRow = open.DG_Open_Orders.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso r.Cells("ID").Value.ToString = clientId)
            open.DG_Open_Orders.ClearSelection()
            held.Selected = True
            NoErrors(Sub() Raise(open, "DG_Open_Orders_CellContentClick", New DataGridViewCellEventArgs(0, held.Index)))
            qo = Application.OpenForms.OfType(Of Frm_Operations_Quotation_Order).Single()
            Assert.Equal({barcode}, qo.DG_Details.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("Barcode").Value.ToString))
            NoErrors(Sub() qo.B_Credit_Order.PerformClick())
            Assert.NotEqual("0", Scalar("select m.I_ID from Quotation_Main m, Quotation_Details d where d.Barcode=@p0 and d.Entry_Date=m.O_Date", barcode).ToString)
            ClosePrints()
        End Using
    End Sub

    ''' <summary>A quoted line discounted to a price under its cost is marked red (IndianRed), as Sales New marks it; at its list price it is not.</summary>
    <Fact>
    Public Sub Quotation_line_discounted_under_cost_is_marked()
        Login()
        Dim client As String = Unique("UNDER COST CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim barcode As String = Intake(d, "2")
            Dim qo As Frm_Operations_Quotation_Order = NewQuotation(client, barcode)
            Assert.NotEqual(Drawing.Color.IndianRed, qo.DG_Details.Rows(0).DefaultCellStyle.BackColor)
            qo.DG_Details.ClearSelection()
            qo.DG_Details.Rows(0).Selected = True
            qo.DG_Details_CellContentClick(Nothing, Nothing)
            qo.T_Item_Discount.Text = "10" ' 116.44 less 10 % is under its cost of 106.44
            NoErrors(Sub() qo.B_Set_Discount.PerformClick())
            Assert.True(CDec(qo.DG_Details.Rows(0).Cells("Final_Price").Value) < CDec(qo.DG_Details.Rows(0).Cells("Cost_Price").Value))
            Assert.Equal(Drawing.Color.IndianRed, qo.DG_Details.Rows(0).DefaultCellStyle.BackColor)
            NoErrors(Sub() qo.B_Credit_Order.PerformClick())
            Assert.False(qo.Visible, String.Join("|", d.Shown))
            ClosePrints()
        End Using
    End Sub

    ''' <summary>
    ''' Quotation Actions: a quotation of a piece taken twice, sold from the quotations list, goes onto Sales New at the
    ''' quoted line total (Final_Price, already qty times the unit price) with no discount added, without the line of another
    ''' quotation of the same date, and is sold for cash.
    ''' </summary>
    <Fact>
    Public Sub Quotation_sold_through_quotation_actions_keeps_its_line_price()
        Login()
        Dim client As String = Unique("QUOTE SALE CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim barcode As String = Intake(d, "2"), other As String = Intake(d, "2")
            NoErrors(Sub() NewQuotation(client, other).B_Credit_Order.PerformClick())
            ClosePrints()
            Scalar("update Inventory set Qty=2 where Barcode=@p0", barcode) ' two of the piece in stock
            Forms.Frm_Operations_Quotation_Order.T_Qty.Text = "2"
            Dim qo As Frm_Operations_Quotation_Order = NewQuotation(client, barcode)
            NoErrors(Sub() qo.B_Credit_Order.PerformClick())
            ClosePrints()
            ' The other quotation is given the same date: its line stays off this sale.
            Dim day As Object = Scalar("select Entry_Date from Quotation_Details where Barcode=@p0", barcode)
            Dim otherDay As Object = Scalar("select Entry_Date from Quotation_Details where Barcode=@p0", other)
            Scalar("update Quotation_Main set O_Date=@p0 where O_Date=@p1", day, otherDay)
            Scalar("update Quotation_Details set Entry_Date=@p0 where Entry_Date=@p1", day, otherDay)
            Dim quoted As DataRow = Table("select Qty, Final_Price from Quotation_Details where Barcode=@p0 and Delete_Flag='0'", barcode).Rows(0)
            Assert.Equal(2D, CDec(quoted("Qty")))
            Dim lk As Frm_LookUp_Quotation = Forms.Frm_LookUp_Quotation
            NoErrors(Sub() lk.Show())
            lk.T_Barcode.Text = barcode
            NoErrors(Sub() lk.Button1_Click(Nothing, Nothing))
            lk.DG.ClearSelection()
            lk.DG.Rows(0).Selected = True
            d.Shown.Clear()
            NoErrors(Sub() lk.DG_CellContentClick(Nothing, Nothing))
            Assert.Equal({"Finalize the Order from Sales Page"}, d.Shown)
            Dim sold As DataRow = Table("select Qty, Final_Price, Item_Discount from Order_Details where Barcode=@p0 and Delete_Flag='0'", barcode).Rows(0)
            Assert.Equal({2D, CDec(quoted("Final_Price")), 0D}, {CDec(sold("Qty")), CDec(sold("Final_Price")), CDec(sold("Item_Discount"))})
            Assert.Equal(0, CInt(Scalar("select count(*) from Order_Details where Barcode=@p0", other)))
            Dim so As Frm_Operations_Sales_Order = Application.OpenForms.OfType(Of Frm_Operations_Sales_Order).Single()
            NoErrors(Sub() so.B_Cash.PerformClick())
            Dialogs.Pump(800)
            For Each f As Form In Application.OpenForms.OfType(Of Frm_Accounts_Client_Receipt_Voucher).ToList()
                f.Close()
            Next
            ClosePrints()
            Assert.False(so.Visible, String.Join("|", d.Shown))
        End Using
    End Sub

    ''' <summary>
    ''' With allowed discounts enforced (and the discount button enabled): a quoted piece allowed 5 % is refused 10 %; once an admin approves in the
    ''' approval popup the quotation opened, the 10 % is taken.
    ''' </summary>
    <Fact>
    Public Sub Quotation_discount_over_the_allowed_one_is_taken_with_admin_approval()
        Login()
        Dim client As String = Unique("APPROVAL CLIENT")
        NewClient(client, "0")
        Dim kept As String() = {Forms.Frm_Main.Inventory_Discount_Type, Forms.Frm_Main.OP_Exceed_Allowed_Discount, Forms.Frm_Main.Set_Discount_Sales_Enabled}
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim barcode As String = Intake(d, "2")
            Scalar("update Inventory set Default_Discount=5 where Barcode=@p0", barcode)
            Forms.Frm_Main.Inventory_Discount_Type = "ALLOWED DISC"
            Forms.Frm_Main.OP_Exceed_Allowed_Discount = "OFF"
            Forms.Frm_Main.Set_Discount_Sales_Enabled = "1"
            Try
                Dim qo As Frm_Operations_Quotation_Order = NewQuotation(client, barcode)
                Dim discount As Action = Sub()
                                             qo.DG_Details.ClearSelection()
                                             qo.DG_Details.Rows(0).Selected = True
                                             qo.DG_Details_CellContentClick(Nothing, Nothing)
                                             qo.T_Item_Discount.Text = "10"
                                             NoErrors(Sub() qo.B_Set_Discount.PerformClick())
                                         End Sub
                d.Shown.Clear()
                discount()
                Assert.Equal({"You have crossed the allowed discount %"}, d.Shown)
                NoErrors(Sub() qo.B_ADMIN_ACCESS.PerformClick())
                Dim approval As Frm_POPUP_ADMIN_APPROVAL = Application.OpenForms.OfType(Of Frm_POPUP_ADMIN_APPROVAL).Single()
                approval.T_USER.Text = "ADMIN"
                approval.t_password.Text = "admin"
                NoErrors(Sub() approval.B_OK_Click(Nothing, Nothing))
                discount()
                Assert.Equal(10D, CDec(Scalar("select Item_Discount from Quotation_Details where Barcode=@p0 and Delete_Flag='0'", barcode)))
                NoErrors(Sub() qo.B_Credit_Order.PerformClick())
                ClosePrints()
            Finally
                Forms.Frm_Main.Inventory_Discount_Type = kept(0)
                Forms.Frm_Main.OP_Exceed_Allowed_Discount = kept(1)
                Forms.Frm_Main.Set_Discount_Sales_Enabled = kept(2)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' A stone on a new quotation (2 ct at 500 a carat), double-clicked for the gems discount and priced at 400 a carat:
    ''' the quotation's own line takes the new total (800), and no sales order is touched.
    ''' </summary>
    <Fact>
    Public Sub Quotation_stone_line_and_its_gems_discount()
        Login()
        Dim client As String = Unique("GEM QUOTE CLIENT")
        NewClient(client, "0")
        Dim barcode As String = NewStone()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim qo As Frm_Operations_Quotation_Order = Forms.Frm_Operations_Quotation_Order
            qo.Receiver = "New Order"
            qo.Show()
            PickInLookUp(client)
            qo.RB_Gems_Inventory.Checked = True
            qo.T_Carat.Text = "2"
            qo.T_Stone_Qty.Text = "1"
            AddItems(qo.T_S_Barcode, qo.B_Search, qo.DG_Main, Sub() qo.DG_Main_CellContentClick(Nothing, Nothing), barcode)
            Dim lineId As String = Scalar("select ID from Quotation_Details where Barcode=@p0 and Delete_Flag='0'", barcode).ToString
            qo.DG_Details.ClearSelection()
            qo.DG_Details.Rows(0).Selected = True
            NoErrors(Sub() Raise(qo, "DG_Details_CellContentDoubleClick", New DataGridViewCellEventArgs(1, 0)))
            Dim gems As Frm_Popup_Gems_Discount = Application.OpenForms.OfType(Of Frm_Popup_Gems_Discount).Single()
            gems.T_New_Price.Text = "400"
            NoErrors(Sub() gems.B_Select.PerformClick())
            Assert.Equal(800D, CDec(Scalar("select Final_Price from Quotation_Details where ID=@p0", lineId)))
            Assert.Equal(800D, CDec(qo.T_Total.Text))
            Assert.Empty(Application.OpenForms.OfType(Of Frm_Operations_Sales_Order))
            ' Closed saved (so no held quotation is left for the next New Quotation to pick up), with the charges split: the
            ' A4 print's line keeps the stone's 2 ct.
            qo.CB_Split_Charges.Checked = True
            qo.CB_Print_A4.Checked = True
            NoErrors(Sub() qo.B_Credit_Order.PerformClick())
            Assert.False(qo.Visible, String.Join("|", d.Shown))
            Dim print As Form = Application.OpenForms.Cast(Of Form).Single(Function(f) TypeOf f Is Frm_Print_Quotation_A4_Dynamic OrElse TypeOf f Is Frm_Print_Quotation_A4)
            Dim grid As DataGridView = print.Controls.Find("CrystalReportViewer1", True).Single().Controls.OfType(Of DataGridView).First()
            Assert.Equal(2D, CDec(grid.Rows(0).Cells("Weight_Diamond_A").Value))
            ClosePrints()
        End Using
    End Sub

    ''' <summary>Adds a gold piece, then a stone of 2 ct (its stock picked first) to an order form's lines.</summary>
    Private Shared Sub AddPieceAndStone(box As TextBox, search As Button, found As DataGridView, pick As Action, gems As RadioButton, carat As TextBox, stoneQty As TextBox, piece As String, stone As String)
        AddItems(box, search, found, pick, piece)
        gems.Checked = True
        carat.Text = "2"
        stoneQty.Text = "1"
        AddItems(box, search, found, pick, stone)
    End Sub

    ''' <summary>
    ''' With pictures kept in the database: Sales New, New Quotation and New Consignment each find a gold piece
    ''' and a stone by barcode and take both lines, and are closed with them.
    ''' </summary>
    <Fact>
    Public Sub Orders_with_pictures_in_database_take_pieces_and_stones()
        Login()
        Dim client As String = Unique("PIC CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim pieces As String() = {Intake(d, "3"), Intake(d, "2"), Intake(d, "1")}
            Dim stones As String() = {NewStone(), NewStone(), NewStone()}
            Scalar("update Setup_Category set VAT=0, Tax_On_Net_Profit='0' where ID in (select Ct_Id from Inventory where Barcode in (@p0, @p1, @p2)) or ID in (select CT_ID from Stones_Inventory where Barcode in (@p3, @p4, @p5))", pieces(0), pieces(1), pieces(2), stones(0), stones(1), stones(2))
            WithPicturesInDatabase(
                Sub()
                    Dim so As Frm_Operations_Sales_Order = Forms.Frm_Operations_Sales_Order
                    so.Receiver = "New Order"
                    so.Show()
                    so.BP_Load_Client.PerformClick()
                    PickInLookUp(client)
                    AddPieceAndStone(so.T_S_Barcode, so.B_Search, so.DG_Main, Sub() so.DG_Main_CellContentClick(Nothing, Nothing), so.RB_Gems_Inventory, so.T_Carat, so.T_Stone_Qty, pieces(0), stones(0))
                    NoErrors(Sub() so.B_Credit_Order.PerformClick())
                    For Each rv As Form In Application.OpenForms.OfType(Of Frm_Accounts_Client_Receipt_Voucher).ToList()
                        rv.Close() ' the voucher the sale opened (an open one stops the quotation)
                    Next
                    Dim qo As Frm_Operations_Quotation_Order = Forms.Frm_Operations_Quotation_Order
                    qo.Receiver = "New Order"
                    qo.Show()
                    PickInLookUp(client)
                    AddPieceAndStone(qo.T_S_Barcode, qo.B_Search, qo.DG_Main, Sub() qo.DG_Main_CellContentClick(Nothing, Nothing), qo.RB_Gems_Inventory, qo.T_Carat, qo.T_Stone_Qty, pieces(1), stones(1))
                    NoErrors(Sub() qo.B_Credit_Order.PerformClick())
                    Dim co As Frm_Operations_Consignment_Order = Forms.Frm_Operations_Consignment_Order
                    co.Receiver = "New Order"
                    co.Show()
                    PickInLookUp(client)
                    AddPieceAndStone(co.T_S_Barcode, co.B_Search, co.DG_Main, Sub() co.DG_Main_CellContentClick(Nothing, Nothing), co.RB_Gems_Inventory, co.T_Carat, co.T_Stone_Qty, pieces(2), stones(2))
                    NoErrors(Sub() co.B_Credit_Order.PerformClick())
                End Sub)
            ClosePrints()
            Assert.Equal(2, CInt(Scalar("select count(*) from Order_Details o, Order_Main m where o.Barcode in (@p0, @p1) and o.Delete_Flag='0' and o.Entry_Date=m.O_Date and m.I_ID<>'0'", pieces(0), stones(0))))
            Assert.Equal(2, CInt(Scalar("select count(*) from Quotation_Details q, Quotation_Main m where q.Barcode in (@p0, @p1) and q.Delete_Flag='0' and q.Entry_Date=m.O_Date and m.I_ID<>'0'", pieces(1), stones(1))))
            Assert.Equal(2, CInt(Scalar("select count(*) from Consignment_Details c, Consignment_Main m where c.Barcode in (@p0, @p1) and c.Delete_Flag='0' and c.Entry_Date=m.O_Date and m.I_ID<>'0'", pieces(2), stones(2))))
        End Using
    End Sub

    ''' <summary>
    ''' New Consignment (memo) order for a client (an empty one can't be closed) with two items: closing it saves both lines
    ''' as pending with their sum as its total, takes the items out of stock, and Re-Print Consignment lists the order by an
    ''' item's barcode and opens it with both lines and its total. With SMS sent automatically the order opens with Send SMS ticked.
    ''' </summary>
    <Fact>
    Public Sub Consignment_takes_the_item_out_and_is_listed()
        Login()
        Dim client As String = Unique("MEMO CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim barcode As String = Intake(d, "5"), second As String = Intake(d, "2")
            ' The categories as Setup > Category saves them: no VAT, tax not on net profit (the shared helper leaves them NULL).
            Scalar("update Setup_Category set VAT=0, Tax_On_Net_Profit='0' where ID in (select Ct_Id from Inventory where Barcode in (@p0, @p1))", barcode, second)
            d.Shown.Clear()
            Dim co As Frm_Operations_Consignment_Order = Forms.Frm_Operations_Consignment_Order
            co.Receiver = "New Order"
            ' With SMS sent automatically (Send_SMS_Auto 1, as the settings save it) the order opens with Send SMS ticked.
            Dim sms As String = Forms.Frm_Main.Send_SMS_Auto
            Forms.Frm_Main.Send_SMS_Auto = "1"
            Try
                NoErrors(Sub() co.Show())
            Finally
                Forms.Frm_Main.Send_SMS_Auto = sms
            End Try
            Assert.True(co.CB_Send_SMS.Checked)
            co.CB_Send_SMS.Checked = False
            Forms.Frm_LookUp.T_LookUp.Text = client
            Forms.Frm_LookUp.B_Search_Click(Nothing, Nothing)
            PickInLookUp(client)
            Assert.Equal(client, co.T_Client_Name.Text)
            co.B_Credit_Order.PerformClick()
            Assert.Equal({"You Can't Close and empty Consignment"}, d.Shown)
            d.Shown.Clear()
            AddItems(co.T_S_Barcode, co.B_Search, co.DG_Main, Sub() co.DG_Main_CellContentClick(Nothing, Nothing), barcode, second)
            Assert.Equal(0D, CDec(Scalar("select Qty from Inventory where Barcode=@p0", barcode)))
            ' With line descriptions editable (Allow_Sales_Description_Update 1), a line picked takes a new description.
            Dim allow As String = Forms.Frm_Main.Allow_Sales_Description_Update
            Forms.Frm_Main.Allow_Sales_Description_Update = "1"
            Try
                co.DG_Details.ClearSelection()
                co.DG_Details.Rows(0).Selected = True
                co.DG_Details_CellContentClick(Nothing, Nothing)
                Assert.True(co.B_Update_Description.Visible)
                co.T_Description.Text = "RING ON APPROVAL"
                NoErrors(Sub() co.B_Update_Description.PerformClick())
            Finally
                Forms.Frm_Main.Allow_Sales_Description_Update = allow
            End Try
            Assert.Equal("RING ON APPROVAL", Scalar("select Description from Consignment_Details where ID=@p0", co.DG_Details.Rows(0).Cells("ID").Value).ToString)
            NoErrors(Sub() co.B_Credit_Order.PerformClick())
            Assert.Equal(1, d.Shown.Count)
            Assert.StartsWith("Are you sure you want to Close Consignment Order #", d.Shown(0))
            Assert.False(co.Visible)
            Dim memo As DataTable = Table("select m.I_ID, m.C_ID, d.Status, d.Final_Price, m.Total from Consignment_Main m, Consignment_Details d where d.Barcode in (@p0, @p1) and d.Entry_Date=m.O_Date and m.Delete_Flag='0' and d.Delete_Flag='0'", barcode, second)
            Assert.Equal(2, memo.Rows.Count)
            Assert.Equal(memo.Rows.Cast(Of DataRow).Sum(Function(r) CDec(r("Final_Price"))), CDec(memo.Rows(0)("Total")))
            Dim number As String = memo.Rows(0)("I_ID").ToString
            Assert.NotEqual("0", number)
            Assert.Equal("Pending", memo.Rows(0)("Status").ToString.Trim)
            Assert.Equal(0D, CDec(Scalar("select sum(Qty) from Inventory where Barcode in (@p0, @p1)", barcode, second)))
            ClosePrints()

            Dim lk As Frm_Lookup_Consignment = Forms.Frm_Lookup_Consignment
            lk.receiver = "Report"
            NoErrors(Sub() lk.Show())
            lk.T_Barcode.Text = barcode
            NoErrors(Sub() lk.B_Search_Click(Nothing, Nothing))
            Dim listed As DataGridViewRow() = lk.DG.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToArray()
            Assert.Single(listed)
            Assert.Equal(number, listed(0).Cells("CONSIGNMENT#").Value.ToString)
            Assert.Equal(client, listed(0).Cells("CLIENT").Value.ToString)
            lk.DG.ClearSelection()
            lk.DG.Rows(0).Selected = True
            NoErrors(Sub() lk.DG_CellContentClick(Nothing, Nothing))
            Dim shown As Frm_Operations_Consignment_Order = Application.OpenForms.OfType(Of Frm_Operations_Consignment_Order).Single()
            Assert.Equal({barcode, second}.OrderBy(Function(b) b), shown.DG_Details.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("Barcode").Value.ToString).OrderBy(Function(b) b))
            Assert.Equal(CDec(memo.Rows(0)("Total")), CDec(shown.T_Total.Text))
            shown.Close()
        End Using
    End Sub

    ''' <summary>Double-clicking the client's name on a consignment, sales or quotation order opens the client's details with that client's fingerprint (it was read for the id left in the order's temporary grid).</summary>
    <Fact>
    Public Sub Order_client_details_carry_the_clients_fingerprint()
        Login()
        Dim client As String = Unique("THUMB CLIENT")
        Table("update Clients set ThumbImp=@p0 where ID=@p1", New Byte() {7, 7, 7}, NewClient(client, "0"))
        Dim check As Action(Of Form) = Sub(order)
                                           Try
                                               Forms.Frm_Accounts_Client_New.Template = Nothing
                                               Raise(order, "T_Client_Name_DoubleClick")
                                               Assert.NotNull(Forms.Frm_Accounts_Client_New.Template)
                                           Finally
                                               Forms.Frm_Accounts_Client_New.Dispose()
                                               order.Close()
                                           End Try
                                       End Sub
        Using d As New Dialogs
            Dim co As Frm_Operations_Consignment_Order = Forms.Frm_Operations_Consignment_Order
            co.Receiver = "New Order"
            co.Show()
            PickInLookUp(client)
            check(co)
            check(NewSale(client))
            check(NewQuotation(client))
        End Using
    End Sub

    ''' <summary>Re-Print Consignment by a barcode lists only the consignment that holds it, not another one opened in the same second (its lines were matched by time alone).</summary>
    <Fact>
    Public Sub Consignment_look_up_by_barcode_lists_only_its_consignment()
        Login()
        Dim client As String = Unique("MEMO TWIN")
        NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim barcode As String = Intake(d, "2")
            Consign(client, barcode)
            ' Another counter's consignment opened in the same second, with the next order number.
            Table("insert into Consignment_Main (O_ID, O_Date, I_ID, C_ID, Total, Delete_Flag, Counter) select O_ID + 1, O_Date, I_ID + 1, C_ID, 0, '0', 'C2' from Consignment_Main where O_Date=(select Entry_Date from Consignment_Details where Barcode=@p0)", barcode)
            Dim lk As Frm_Lookup_Consignment = Forms.Frm_Lookup_Consignment
            lk.receiver = "Report"
            lk.Show()
            lk.T_Barcode.Text = barcode
            NoErrors(Sub() lk.B_Search_Click(Nothing, Nothing))
            Assert.Single(lk.DG.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow))
            lk.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Inventory In Consignment lists a client's consigned piece once, and not under another client whose consignment
    ''' was opened in the same second (the lines were matched to every consignment of their time, so it was listed under both).
    ''' </summary>
    <Fact>
    Public Sub Inventory_in_consignment_lists_a_piece_under_its_own_consignment_only()
        Login()
        Dim client As String = Unique("MEMO INV"), other As String = Unique("MEMO INV TWIN")
        Dim clientId As String = NewClient(client, "0"), otherId As String = NewClient(other, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim barcode As String = Intake(d, "2")
            Consign(client, barcode)
            ' Another client's consignment opened in the same second, with the next order number.
            Table("insert into Consignment_Main (O_ID, O_Date, I_ID, C_ID, Total, Delete_Flag, Counter) select O_ID + 1, O_Date, I_ID + 1, @p1, 0, '0', 'C2' from Consignment_Main where O_Date=(select Entry_Date from Consignment_Details where Barcode=@p0)", barcode, otherId)
            Dim rep As New Frm_Reports_Inventory_In_Consignment
            Try
                Assert.Empty(OpenForm(rep))
                rep.DTP_From.Value = Today
                rep.DTP_TO.Value = Today
                Dim listed = Function(id As String)
                                 rep.C_ID = id
                                 NoErrors(Sub() rep.B_Load.PerformClick())
                                 Return rep.DG.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow AndAlso r.Cells("Barcode").Value.ToString = barcode)
                             End Function
                Assert.Equal(1, listed(clientId))
                Assert.Equal(0, listed(otherId))
            Finally
                rep.Close()
            End Try
        End Using
    End Sub

    ''' <summary>With a piece whose loss was left empty (stock taken in without one): the consignment takes it at the price of the same piece with no loss (the empty loss threw and the line was not added).</summary>
    <Fact>
    Public Sub Consignment_takes_a_piece_without_loss()
        Login()
        Dim client As String = Unique("NO LOSS CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim withLoss As String = Intake(d, "2"), noLoss As String = Intake(d, "2")
            Scalar("update Inventory set G_Loss=NULL where Barcode=@p0", noLoss)
            Consign(client, withLoss, noLoss)
            Dim price = Function(b As String) CDec(Scalar("select Final_Price from Consignment_Details where Barcode=@p0 and Delete_Flag='0'", b))
            Assert.True(price(withLoss) > 0D)
            Assert.Equal(price(withLoss), price(noLoss))
            Assert.Equal(0D, CDec(Scalar("select Qty from Inventory where Barcode=@p0", noLoss)))
        End Using
    End Sub

    ''' <summary>With cost prices not shown (Gen_Show_Cost_Price OFF): the item search of New Consignment and of Sales New hides the labour cost and total cost columns and shows the carat and stones columns (each hid the column before each).</summary>
    <Fact>
    Public Sub Item_search_without_cost_display_hides_the_cost_columns()
        Login()
        Dim client As String = Unique("MEMO NO COST")
        NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim barcode As String = Intake(d, "2")
            Dim hiddenAfterSearch = Function(box As TextBox, search As Button, grid As DataGridView) As String()
                                        Dim kept As String = Forms.Frm_Main.Gen_Show_Cost_Price
                                        Forms.Frm_Main.Gen_Show_Cost_Price = "OFF"
                                        Try
                                            box.Text = barcode
                                            NoErrors(Sub() search.PerformClick())
                                        Finally
                                            Forms.Frm_Main.Gen_Show_Cost_Price = kept
                                        End Try
                                        Return grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) Not c.Visible AndAlso c.DataPropertyName <> "").Select(Function(c) c.DataPropertyName).Where(Function(n) n.Contains("Cost") OrElse n.Contains("Carat") OrElse n.Contains("Stones")).ToArray()
                                    End Function
            Dim costs As String() = {"G_Labor_Cost_Fixed", "G_Labor_Cost_Price", "T_Overall_Cost", "T_Total_Cost"}
            Dim co As Frm_Operations_Consignment_Order = Forms.Frm_Operations_Consignment_Order
            co.Receiver = "New Order"
            co.Show()
            PickInLookUp(client)
            Assert.Equal(costs, hiddenAfterSearch(co.T_S_Barcode, co.B_Search, co.DG_Main))
            co.Close()
            Dim so As Frm_Operations_Sales_Order = Forms.Frm_Operations_Sales_Order
            so.Receiver = "New Order"
            so.Show()
            so.BP_Load_Client.PerformClick()
            PickInLookUp(client)
            Assert.Equal(costs, hiddenAfterSearch(so.T_S_Barcode, so.B_Search, so.DG_Main))
            so.Close()
        End Using
    End Sub

    ''' <summary>
    ''' With invoices that may span warehouses (setting Invoice_Contain_Multiple_Warehouses): Re-Print Invoice and
    ''' Re-Print Consignment, which then load the lines of every counter, open the invoice and the memo with their line.
    ''' </summary>
    <Fact>
    Public Sub Reprints_with_invoices_over_warehouses_show_their_lines()
        Login()
        Dim client As String = Unique("MW CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim sold As String = Intake(d, "3"), memo As String = Intake(d, "2")
            SellForCash(d, client, sold, False)
            Consign(client, memo)
            Dim lines As Func(Of DataGridView, String()) = Function(g) g.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("Barcode").Value.ToString).ToArray()
            Forms.Frm_Main.Invoice_Contain_Multiple_Warehouses = "1"
            Try
                Dim inv As Frm_lookUp_Invoice = Forms.Frm_lookUp_Invoice
                inv.receiver = "Report"
                inv.Show()
                inv.T_Barcode.Text = sold
                inv.B_Search.PerformClick()
                inv.DG.ClearSelection()
                inv.DG.Rows(0).Selected = True
                NoErrors(Sub() inv.DG_CellContentClick(Nothing, Nothing))
                Dim so As Frm_Operations_Sales_Order = Application.OpenForms.OfType(Of Frm_Operations_Sales_Order).Single()
                Assert.Equal({sold}, lines(so.DG_Details))
                so.Close()
                Dim lk As Frm_Lookup_Consignment = Forms.Frm_Lookup_Consignment
                lk.receiver = "Report"
                lk.Show()
                lk.T_Barcode.Text = memo
                lk.B_Search_Click(Nothing, Nothing)
                lk.DG.ClearSelection()
                lk.DG.Rows(0).Selected = True
                NoErrors(Sub() lk.DG_CellContentClick(Nothing, Nothing))
                Dim co As Frm_Operations_Consignment_Order = Application.OpenForms.OfType(Of Frm_Operations_Consignment_Order).Single()
                Assert.Equal({memo}, lines(co.DG_Details))
                co.Close()
            Finally
                Forms.Frm_Main.Invoice_Contain_Multiple_Warehouses = "0"
            End Try
        End Using
    End Sub

    ''' <summary>A new consignment (memo) order of the items for the client (categories without VAT, as Setup > Category saves them), not yet closed.</summary>
    Private Shared Function NewConsignment(client As String, ParamArray barcodes As String()) As Frm_Operations_Consignment_Order
        For Each b As String In barcodes
            Scalar("update Setup_Category set VAT=0, Tax_On_Net_Profit='0' where ID=(select Ct_Id from Inventory where Barcode=@p0)", b)
        Next
        Dim co As Frm_Operations_Consignment_Order = Forms.Frm_Operations_Consignment_Order
        co.Receiver = "New Order"
        co.Show()
        PickInLookUp(client)
        AddItems(co.T_S_Barcode, co.B_Search, co.DG_Main, Sub() co.DG_Main_CellContentClick(Nothing, Nothing), barcodes)
        Return co
    End Function

    ''' <summary>Closes a new consignment (memo) order of the items for the client.</summary>
    Private Shared Sub Consign(client As String, ParamArray barcodes As String())
        NewConsignment(client, barcodes).B_Credit_Order.PerformClick()
        ClosePrints()
    End Sub

    ''' <summary>
    ''' Consignment Orders Actions: the client's pending memo lines are listed; one returned goes back to stock and leaves
    ''' the list, the other sold opens Sales New for the client with that piece and is marked sold.
    ''' </summary>
    <Fact>
    Public Sub Consignment_actions_return_one_piece_and_sell_the_other()
        Login()
        Dim client As String = Unique("MEMO ACT CLIENT")
        Dim clientId As String = NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim back As String = Intake(d, "2"), sold As String = Intake(d, "1")
            Consign(client, back, sold)
            Dim ca As Frm_Operations_Consignment_Orders_Actions = Forms.Frm_Operations_Consignment_Orders_Actions
            NoErrors(Sub() ca.Show())
            ca.BP_Load_Client.PerformClick()
            PickInLookUp(client)
            Assert.Equal(clientId, ca.C_ID)
            Dim listed As Func(Of String()) = Function() ca.DG.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("Barcode").Value.ToString).OrderBy(Function(b) b).ToArray()
            Dim pick As Action(Of String) = Sub(b)
                                                ca.DG.ClearSelection()
                                                ca.DG.Rows.Cast(Of DataGridViewRow).First(Function(r) Not r.IsNewRow AndAlso r.Cells("Barcode").Value.ToString = b).Selected = True
                                                Raise(ca, "DG_CellContentClick", New DataGridViewCellEventArgs(1, 0))
                                                ca.T_Return__Sell_Qty.Text = "1"
                                            End Sub
            NoErrors(Sub() ca.B_Load.PerformClick())
            Assert.Equal({back, sold}.OrderBy(Function(b) b), listed())
            pick(back)
            NoErrors(Sub() ca.B_Return_To_Stock.PerformClick())
            Assert.Equal(1D, CDec(Scalar("select Qty from Inventory where Barcode=@p0", back)))
            Assert.Equal("Returned", Scalar("select Status from Consignment_Details where Barcode=@p0 and Delete_Flag='0'", back).ToString.Trim)
            Assert.Equal({sold}, listed())
            pick(sold)
            NoErrors(Sub() ca.B_Sell_Item.PerformClick())
            Assert.Equal("Sold", Scalar("select Status from Consignment_Details where Barcode=@p0 and Delete_Flag='0'", sold).ToString.Trim)
            Assert.Empty(listed())
            Dim so As Frm_Operations_Sales_Order = Application.OpenForms.OfType(Of Frm_Operations_Sales_Order).Single()
            Assert.Equal(client, so.T_Client_Name.Text)
            Assert.Equal({sold}, so.DG_Details.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("Barcode").Value.ToString))
            ' The sale is made, so no held order is left open (an open order stops End Of Day).
            NoErrors(Sub() so.B_Credit_Order.PerformClick())
            Assert.Equal(1, CInt(Scalar("select count(*) from Order_Details where Barcode=@p0 and Delete_Flag='0'", sold)))
            ClosePrints()
            ca.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Layaway Management lists the clients with an open balance (filtered by name; "&lt; 0" lists those in credit) and a
    ''' click on an owing client opens a receipt voucher for that client and balance.
    ''' </summary>
    <Fact>
    Public Sub Layaway_lists_open_balances_and_opens_the_receipt_voucher()
        Login()
        Dim tag As String = Unique("LAYAWAY")
        Dim owingId As String = NewClient(tag & " OWES", "250")
        NewClient(tag & " CREDIT", "-40")
        NewClient(tag & " SETTLED", "0")
        Using d As New Dialogs
            Dim f As Frm_Operations_Layaway_Management = Forms.Frm_Operations_Layaway_Management
            NoErrors(Sub() f.Show())
            f.T_CLIENT_FILTER.Text = tag
            Dim names As Func(Of String()) = Function() f.dg.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("Name").Value.ToString).ToArray()
            Assert.Equal({tag & " OWES"}, names())
            f.RB_QTY_Less_Zero.PerformClick()
            Assert.Equal({tag & " CREDIT"}, names())
            f.RB_QTY_Greater_Zero.PerformClick()
            f.dg.ClearSelection()
            f.dg.Rows(0).Selected = True
            NoErrors(Sub() Raise(f, "dg_CellContentClick_1", New DataGridViewCellEventArgs(1, 0)))
            Assert.False(f.Visible)
            Dim rv As Frm_Accounts_Client_Receipt_Voucher = Application.OpenForms.OfType(Of Frm_Accounts_Client_Receipt_Voucher).Single()
            Assert.Equal(owingId, rv.T_C_ID.Text)
            Assert.Equal(tag & " OWES", rv.T_Client_NAME.Text)
            Assert.Equal(250D, CDec(rv.T_Account_USD.Text))
            rv.Close()
            Assert.Empty(d.Shown)
        End Using
    End Sub

    ''' <summary>
    ''' Sales Simulation prices a piece from the rates set in its setup forms (gold grams x rate, labour hours x rate,
    ''' stones x carats x the price of the stone's carat range, less the discount) and saves it for the client; without a
    ''' client no simulation starts, without a total none is saved. A cleared rate is saved as 0; a stone is not renamed to
    ''' an empty name.
    ''' </summary>
    <Fact>
    Public Sub Sales_simulation_prices_and_saves_a_piece()
        Login()
        Dim client As String = Unique("SIM CLIENT")
        Dim clientId As String = NewClient(client, "0")
        Using d As New Dialogs
            Dim setup As Frm_Setup_Sales_Simulation_Prices = Forms.Frm_Setup_Sales_Simulation_Prices
            NoErrors(Sub() setup.Show())
            setup.T_Gold_14YG.Text = "60"
            setup.T_Labor_Hours.Text = "25"
            setup.T_Gold_Gram.Text = "" ' saved as 0 like the other boxes
            setup.B_SAVE.PerformClick()
            setup.Close()
            Assert.Equal({"Updated Successfully"}, d.Shown)
            d.Shown.Clear()

            Dim stone As String = Unique("RUBY")
            Dim stones As Frm_Setup_Sales_Simulation_Stone_Prices = Forms.Frm_Setup_Sales_Simulation_Stone_Prices
            NoErrors(Sub() stones.Show())
            stones.T_Stone_Name.Text = stone
            For r As Integer = 1 To 13
                stones.Controls.Find("T_Range" & r, True).Single().Text = If(r = 2, "500", "900")
            Next
            stones.Button1.PerformClick()
            Assert.Equal({"Entry successfully Saved"}, d.Shown)
            Dim line As Integer = stones.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) If(r.Cells("Stone_Name").Value, "").ToString = stone).Index
            stones.DG.ClearSelection()
            stones.DG.Rows(line).Selected = True
            Raise(stones, "DG_CellContentClick_1", New DataGridViewCellEventArgs(0, line))
            stones.T_Stone_Name.Text = ""
            d.Answer = DialogResult.Yes
            stones.B_Update.PerformClick()
            d.Answer = DialogResult.OK
            stones.Close()
            Assert.Equal("Stone Name can not be Empty", d.Shown.Last)
            d.Shown.Clear()

            Dim sim As Frm_Operations_Sales_Simulation = Forms.Frm_Operations_Sales_Simulation
            NoErrors(Sub() sim.Show())
            Forms.Frm_LookUp.Close()
            sim.B_Create_Order.PerformClick()
            Assert.Equal({"Client Selection is mandatory!"}, d.Shown)
            d.Shown.Clear()
            sim.BP_Load_Client.PerformClick()
            Dialogs.Pump()
            Forms.Frm_LookUp.T_LookUp.Text = client
            Forms.Frm_LookUp.B_Search_Click(Nothing, Nothing)
            PickInLookUp(client)
            Assert.Equal(client, sim.T_Client_Name.Text)
            sim.B_Create_Order.PerformClick()
            sim.B_SAVE.PerformClick()
            Assert.Equal({"Total Price Is mandatory"}, d.Shown)
            d.Shown.Clear()
            sim.T_Gold_14YG.Text = "2"
            sim.T_Labor_Hours.Text = "3"
            Assert.Equal(120D, CDec(sim.T_Gold_Total_Price.Text))
            Assert.Equal(195D, CDec(sim.T_FP_Total_Price.Text))
            Choose(sim.CB_Stone_Type, stone)
            sim.T_NStones.Text = "2"
            sim.T_Carat.Text = "0.3"
            Assert.Equal(500D, CDec(sim.T_Price_Per_Carat.Text))
            NoErrors(Sub() sim.B_ADD.PerformClick())
            Assert.Equal(300D, CDec(sim.T_Total_Stone_Price.Text))
            Assert.Equal(495D, CDec(sim.T_FP_Total_Price.Text))
            sim.T_FP_Discount.Text = "10"
            Assert.Equal(445.5D, CDec(sim.T_FP_Grand_Total.Text))
            NoErrors(Sub() sim.B_SAVE.PerformClick())
            Assert.Equal({"Successfully Saved"}, d.Shown)
            Dim row As DataTable = Table("select C_ID, Gold_14YG_Price, Labor_Price, FP_Grand_Total from Sales_Simulation where C_ID=@p0 and Delete_Flag='0'", clientId)
            Assert.Equal(1, row.Rows.Count)
            Assert.Equal(120D, CDec(row.Rows(0)("Gold_14YG_Price")))
            Assert.Equal(75D, CDec(row.Rows(0)("Labor_Price")))
            Assert.Equal(445.5D, CDec(row.Rows(0)("FP_Grand_Total")))
        End Using
    End Sub

    ''' <summary>
    ''' Create New Diamond (diamond sales sheet): a sold sheet needs the client; saved, its row is written and the A4
    ''' sheet shows it; the same barcode a second time is refused; the sheets report finds it among the sold ones by barcode
    ''' (after a search that found none) and opens it, and a new price is updated.
    ''' </summary>
    <Fact>
    Public Sub Diamond_sales_sheet_saves_and_prints()
        Login()
        Dim barcode As String = Unique("DS").Replace(" ", "")
        Using d As New Dialogs
            Dim fill As Func(Of Frm_Operations_Diamonds_Sales_Simple_Form) =
                Function()
                    Dim f As Frm_Operations_Diamonds_Sales_Simple_Form = Forms.Frm_Operations_Diamonds_Sales_Simple_Form
                    f.Receiver = "New"
                    NoErrors(Sub() f.Show())
                    f.T_Barcode.Text = barcode
                    f.T_Description.Text = "Solitaire ring"
                    f.T_Weight.Text = "3.2"
                    f.T_Gold_Karat.Text = "18"
                    f.T_Diamond_Weight.Text = "0.5"
                    f.T_Price.Text = "2400"
                    f.CB_Sold.Checked = True
                    Return f
                End Function
            Dim sheet As Frm_Operations_Diamonds_Sales_Simple_Form = fill()
            sheet.B_Save.PerformClick()
            Assert.Equal({"Client Name is mandatory"}, d.Shown)
            d.Shown.Clear()
            sheet.T_Client_Name.Text = "Walk-in " & barcode
            ' Capture Image hands its picture to the sheet (no camera here: the frame it saves stands ready as its file).
            NoErrors(Sub() sheet.B_Capture_Image.PerformClick())
            CaptureFrame()
            Assert.NotNull(sheet.PB_Gallery1.BackgroundImage)
            sheet.Directory = "C:/Backoffice/Gallery/Empty.jpg" ' the frame's picture, readable at the save (CaptureFrame removed the frame's file)
            NoErrors(Sub() sheet.B_Save.PerformClick())
            Assert.Empty(d.Shown)
            Assert.False(sheet.Visible)
            Dim row As DataRow = Table("select Client_Name, Price, Status, Delete_Flag, File_Name from Diamonds_Sales_Template where Barcode=@p0", barcode).Rows.Cast(Of DataRow).Single()
            Assert.EndsWith(".Jpeg", row("File_Name").ToString)
            Assert.Equal("Walk-in " & barcode, row("Client_Name").ToString)
            Assert.Equal(2400D, CDec(row("Price")))
            Assert.Equal("Sold", row("Status").ToString.Trim)
            Dim print As Frm_Print_Diamonds_Sales_Template = Application.OpenForms.OfType(Of Frm_Print_Diamonds_Sales_Template).Single()
            Dim grid As DataGridView = print.CrystalReportViewer1.Controls.OfType(Of DataGridView).First()
            Assert.Equal("*" & barcode & "*", grid.Rows(0).Cells("Barcode").Value.ToString)
            print.Close()

            sheet = fill()
            sheet.T_Client_Name.Text = "Walk-in " & barcode
            sheet.B_Save.PerformClick()
            Assert.Equal({"Barcode Already Exist!"}, d.Shown)
            Assert.Equal(1, CInt(Scalar("select count(*) from Diamonds_Sales_Template where Barcode=@p0", barcode)))
            sheet.Close()
            d.Shown.Clear()

            ' The sheets report finds it after a search that found none, opens it, and its price is updated.
            Dim report As Frm_Reports_Diamond_Sales_Template = Forms.Frm_Reports_Diamond_Sales_Template
            NoErrors(Sub() report.Show())
            report.RB_Sold.Checked = True
            report.T_Barcode.Text = barcode & "X"
            report.B_Load.PerformClick()
            report.T_Barcode.Text = barcode
            NoErrors(Sub() report.B_Load.PerformClick())
            Assert.Equal({"Walk-in " & barcode}, report.DG.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("Client_Name").Value.ToString))
            report.DG.ClearSelection()
            report.DG.Rows(0).Selected = True
            NoErrors(Sub() Raise(report, "DG_CellContentClick", New DataGridViewCellEventArgs(0, 0)))
            sheet = Application.OpenForms.OfType(Of Frm_Operations_Diamonds_Sales_Simple_Form).Single()
            sheet.T_Price.Text = "2600"
            NoErrors(Sub() sheet.B_Update.PerformClick())
            Assert.Empty(d.Shown)
            Assert.Equal(2600D, CDec(Scalar("select Price from Diamonds_Sales_Template where Barcode=@p0", barcode)))
            For Each f As Form In Application.OpenForms.OfType(Of Frm_Print_Diamonds_Sales_Template).ToList()
                f.Close()
            Next
            If sheet.Visible Then sheet.Close()
            report.Close()
        End Using
    End Sub

    ''' <summary>
    ''' A diamond sales sheet opened for update refuses a barcode that another sheet already has, as a new sheet's save
    ''' does (the update stored the duplicate).
    ''' </summary>
    <Fact>
    Public Sub Diamond_sales_sheet_update_refuses_a_barcode_in_use()
        Login()
        Dim taken As String = Unique("DST").Replace(" ", ""), own As String = Unique("DST").Replace(" ", "")
        Dim id As String = ""
        For Each barcode As String In {taken, own}
            id = Scalar("insert into Diamonds_Sales_Template (Barcode, Status, Entry_Date_Time, Entry_Date, Client_Name, Description, Weight, Gold_Karat, Diamond_Weight, Price, File_Name, File_Directory, Delete_Flag) values (@p0, 'Available', @p1, @p2, '', 'RING', 3, 18, 0.5, 900, '', '', '0'); select scope_identity()", barcode, CStr(Now), Today.ToShortDateString).ToString
        Next
        Using d As New Dialogs
            Dim f As New Frm_Operations_Diamonds_Sales_Simple_Form With {.Receiver = "Update", .ID = id}
            Assert.Empty(OpenForm(f))
            f.T_Barcode.Text = taken
            f.B_Update.PerformClick()
            Dialogs.Pump()
            Assert.Equal({"Barcode Already Exist!"}, d.Shown)
            f.Close()
        End Using
        Assert.Equal(own, Scalar("select Barcode from Diamonds_Sales_Template where ID=@p0", id).ToString)
    End Sub

    ''' <summary>
    ''' Wholesale (client mandatory): a sale of 10 g 18K at 5 a gram (7.54 g of 995, 50 in labour) and a payment of 20
    ''' (entered negative), both listed, saved: the transaction holds both lines and its totals, and the client's money and gold balances
    ''' move by them (30, 7.54), with a statement line. Client Statement opens the client's 995 statement when 995
    ''' balances are kept, its silver statement when silver balances are.
    ''' </summary>
    <Fact>
    Public Sub Wholesale_transaction_moves_the_client_balances()
        Login()
        Dim client As String = Unique("WHOLESALE CLIENT")
        Dim clientId As String = NewClient(client, "0")
        Scalar("update Clients set Account_Balance_Silver=0 where ID=@p0", clientId) ' as Clients > New Client saves it
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim ws As Frm_Operations_WholeSale3 = Forms.Frm_Operations_WholeSale3
            NoErrors(Sub() ws.Show())
            Choose(ws.CB_Stock_Type, "18K")
            ws.T_Weight.Text = "10"
            ws.T_Labor.Text = "5"
            ws.T_Description.Text = "Bangles"
            ws.B_Add.PerformClick()
            Assert.Equal({"Client Selection is mandatory"}, d.Shown)
            d.Shown.Clear()
            ws.BP_utton2.PerformClick()
            Dialogs.Pump()
            Forms.Frm_LookUp.T_LookUp.Text = client
            Forms.Frm_LookUp.B_Search_Click(Nothing, Nothing)
            PickInLookUp(client)
            Assert.Equal(client, ws.T_Name.Text)
            ' Client Statement opens the client's 995 statement when clients keep 995 balances (Client995 1, as the settings
            ' save it), and the silver one when silver balances are kept (Silver_Balance 1).
            Dim kept As String() = {Forms.Frm_Main.Client995, Forms.Frm_Main.Silver_Balance}
            Try
                Forms.Frm_Main.Client995 = "1"
                NoErrors(Sub() ws.Button4.PerformClick())
                Dim statement995 As Frm_Accounts_Client_Statement_995 = Application.OpenForms.OfType(Of Frm_Accounts_Client_Statement_995).Single()
                Assert.Equal(clientId, statement995.T_Client_ID.Text)
                statement995.Close()
                Forms.Frm_Main.Silver_Balance = "1"
                NoErrors(Sub() ws.Button4.PerformClick())
            Finally
                Forms.Frm_Main.Client995 = kept(0)
                Forms.Frm_Main.Silver_Balance = kept(1)
            End Try
            Dim statement As Frm_Accounts_Client_Statement_Silver = Application.OpenForms.OfType(Of Frm_Accounts_Client_Statement_Silver).Single()
            Assert.Equal(clientId, statement.T_Client_ID.Text)
            statement.Close()
            ws.T_Labor.Text = "5"
            Assert.Equal(7.54D, CDec(ws.T_Weight_995.Text))
            NoErrors(Sub() ws.B_Add.PerformClick())
            ws.RB_Payment.Checked = True
            Choose(ws.CB_Stock_Type, "Other")
            ws.T_Unit_Price.Text = "20"
            NoErrors(Sub() ws.B_Add.PerformClick())
            Assert.Equal({-20D, 50D}, Table("select Total_Labor from WholeSale_Details where C_ID=@p0 and Delete_Flag='0' order by Total_Labor", clientId).Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))).ToArray())
            Assert.Equal(30D, CDec(ws.T_Total_Operation_Labor.Text))
            Assert.Equal({"Payment", "Sales"}, ws.DG.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("Transaction_Type").Value.ToString.Trim).OrderBy(Function(t) t))
            NoErrors(Sub() ws.Button1.PerformClick())
            Assert.Equal({"Are you sure you want to save ?"}, d.Shown)
            Assert.False(ws.Visible)
            Dim main As DataTable = Table("select ID, Total_Labor, Total_Weight from WholeSale_Main where C_ID=@p0", clientId)
            Assert.Equal(1, main.Rows.Count)
            Assert.Equal(30D, CDec(main.Rows(0)("Total_Labor")))
            Assert.Equal(7.54D, CDec(main.Rows(0)("Total_Weight")))
            Assert.Equal({"Payment", "Sales"}, Table("select Transaction_Type from WholeSale_Details where WS_ID=@p0 and Delete_Flag='0' order by Transaction_Type", main.Rows(0)("ID")).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString.Trim).ToArray())
            Dim balances As DataRow = Table("select Account_Balance, Account_Balance_Gold from Clients where ID=@p0", clientId).Rows(0)
            Assert.Equal(30D, CDec(balances("Account_Balance")))
            Assert.Equal(7.54D, CDec(balances("Account_Balance_Gold")))
            Assert.Equal(30D, CDec(Scalar("select Debit from Client_Statement where C_ID=@p0 and Reference='Whole Sale Operation'", clientId)))
            For Each f As Form In Application.OpenForms.OfType(Of Frm_Print_WholeSale_Transaction_Dynamic).ToList()
                f.Close()
            Next
        End Using
    End Sub

    ''' <summary>A return on Wholesale converts at 1000 whatever stock type is picked after it: 10 g of 18K is 7.50 g of 995.</summary>
    <Fact>
    Public Sub Wholesale_return_converts_at_1000()
        Login()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim ws As Frm_Operations_WholeSale3 = Forms.Frm_Operations_WholeSale3
            NoErrors(Sub() ws.Show())
            ws.RB_Return.Checked = True
            Choose(ws.CB_Stock_Type, "18K")
            ws.T_Weight.Text = "10"
            Assert.Equal(7.5D, CDec(ws.T_Weight_995.Text))
            ws.Close()
        End Using
    End Sub

    ''' <summary>
    ''' A wholesale sale for the client on a wholesale form (WholeSale3, or the Al Obvezo main window's WholeSale1, whose
    ''' controls are named alike), a line of each given weight (18K, 5 a gram), saved. Its print is closed: the dynamic layout
    ''' of WholeSale1's hands it on to the plain one and closes in its Load, which leaves it among Mono's open forms.
    ''' </summary>
    Private Shared Sub WholesaleSale(ws As Form, client As String, ParamArray weights As String())
        Dim c As Func(Of String, Object) = Function(name) ws.Controls.Find(name, True).Single()
        ws.Show()
        c("BP_utton2").PerformClick()
        Dialogs.Pump()
        PickInLookUp(client)
        For Each weight As String In weights
            Choose(c("CB_Stock_Type"), "18K")
            c("T_Weight").Text = weight
            c("T_Labor").Text = "5"
            c("T_Description").Text = "Bangles"
            NoErrors(Sub() c("B_Add").PerformClick())
        Next
        NoErrors(Sub() c("Button1").PerformClick())
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is Frm_Print_WholeSale_Transaction OrElse TypeOf x Is Frm_Print_WholeSale_Transaction_Dynamic).ToList()
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' WholeSale Transactions > Reprint: the client's two transactions, one made on Wholesale and one on the Al Obvezo main
    ''' window's WHOLESALE (WholeSale1, whose header kept no warehouse, so the report, filtered to the default warehouse, left it
    ''' out), are listed; each one picked shows its own lines and labour total and reprints; Report All Transactions totals both
    ''' in labour and in grams of 995 (each transaction once, not once a line) and its Print shows their lines (the dynamic
    ''' layout hands it on to the plain one).
    ''' </summary>
    <Fact>
    Public Sub Wholesale_transactions_report_reprints_each_transaction()
        Login()
        Dim client As String = Unique("WS REPRINT CLIENT")
        Scalar("update Clients set Account_Balance_Silver=0 where ID=@p0", NewClient(client, "0"))
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            WholesaleSale(Forms.Frm_Operations_WholeSale3, client, "10")
            Click(Forms.Frm_Main_Al_Obvezo.B_WholeSale)
            WholesaleSale(Application.OpenForms.OfType(Of Frm_Operations_WholeSale1).Single(), client, "5", "15")
            Dim rep As Frm_Reports_Wholesale_Transactions = Forms.Frm_Reports_Wholesale_Transactions
            NoErrors(Sub() rep.Show())
            rep.T_Client.Text = client
            NoErrors(Sub() rep.Button1_Click(Nothing, Nothing))
            Dim rows As DataGridViewRow() = rep.DG.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToArray()
            Assert.Equal(2, rows.Length)
            For Each row As DataGridViewRow In rows
                rep.DG.ClearSelection()
                row.Selected = True
                NoErrors(Sub() Raise(rep, "DG_CellContentClick", New DataGridViewCellEventArgs(0, row.Index)))
                Dim labor As Decimal = CDec(row.Cells("Total_Labor").Value)
                Assert.Equal(labor, rep.DG_Details.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Sum(Function(r) CDec(r.Cells("Total_Labor").Value)))
                NoErrors(Sub() Raise(rep, "Button2_Click_1"))
                Dim print As Frm_Print_WholeSale_Transaction_Dynamic = Application.OpenForms.OfType(Of Frm_Print_WholeSale_Transaction_Dynamic).Single()
                Assert.Equal(labor.ToString("0.00"), rep.Total_Operation_Money)
                print.Close()
            Next
            Assert.Equal({50D, 100D}, rows.Select(Function(r) CDec(r.Cells("Total_Labor").Value)).OrderBy(Function(x) x))
            rep.Close()
            ' WholeSale > Report All Transactions totals the two: 150 in labour and 22.62 g of 995 (7.54 + 15.08).
            Dim all As Frm_Reports_Wholesale_Transcations_Details = Forms.Frm_Reports_Wholesale_Transcations_Details
            NoErrors(Sub() all.Show())
            all.T_Client.Text = client
            all.RB_Clients.Checked = True
            NoErrors(Sub() all.B_Load_Report.PerformClick())
            Assert.Equal({150D, 22.62D}, {CDec(all.T_Total_Operation_Labor.Text), CDec(all.T_Total_Operation_Gold.Text)})
            NoErrors(Sub() all.Button2.PerformClick())
            Dim printed As DataGridView = Application.OpenForms.OfType(Of Frm_Print_WholeSale_Transaction).Single().CrystalReportViewer1.Controls.OfType(Of DataGridView).First()
            Assert.Equal({25D, 50D, 75D}, printed.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CDec(r.Cells("Total_Labor").Value)).OrderBy(Function(x) x))
            ClosePrints()
            all.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Wholesale receipt voucher (from the main window): 20 received from the client is saved, lowers the client's money
    ''' balance and prints with its line (the dynamic layout hands the voucher on to the plain one).
    ''' </summary>
    <Fact>
    Public Sub Wholesale_receipt_voucher_saves_and_prints_its_line()
        Login()
        Dim client As String = Unique("WS RV CLIENT")
        Dim clientId As String = NewClient(client, "100")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            NoErrors(Sub() Click(Forms.Frm_Main.B_WHOLESALES_RV))
            Dim rv As Frm_Operations_Whole_Sales_RV = Application.OpenForms.OfType(Of Frm_Operations_Whole_Sales_RV).Single()
            rv.BP_utton2.PerformClick()
            Dialogs.Pump()
            PickInLookUp(client)
            rv.T_Labor.Text = "20"
            NoErrors(Sub() rv.B_Add.PerformClick())
            NoErrors(Sub() rv.Button1.PerformClick())
            Assert.Equal(80D, CDec(Scalar("select Account_Balance from Clients where ID=@p0", clientId)))
            Dim printed As DataGridView = Application.OpenForms.OfType(Of Frm_Print_WholeSale_Transaction).Single().CrystalReportViewer1.Controls.OfType(Of DataGridView).First()
            Assert.Equal({-20D}, printed.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CDec(r.Cells("Total_Labor").Value)))
            ClosePrints()
        End Using
    End Sub

    ''' <summary>Wholesale receipt voucher: a line of 20 added and then deleted leaves nothing to save, and the client's balance stays.</summary>
    <Fact>
    Public Sub Wholesale_receipt_voucher_posts_nothing_once_its_line_is_deleted()
        Login()
        Dim client As String = Unique("WS RV DEL CLIENT")
        Dim clientId As String = NewClient(client, "100")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            NoErrors(Sub() Click(Forms.Frm_Main.B_WHOLESALES_RV))
            Dim rv As Frm_Operations_Whole_Sales_RV = Application.OpenForms.OfType(Of Frm_Operations_Whole_Sales_RV).Single()
            rv.BP_utton2.PerformClick()
            Dialogs.Pump()
            PickInLookUp(client)
            rv.T_Labor.Text = "20"
            NoErrors(Sub() rv.B_Add.PerformClick())
            NoErrors(Sub() Raise(rv, "DG_Details_CellContentClick", New DataGridViewCellEventArgs(0, 0)))
            NoErrors(Sub() rv.Button1.PerformClick())
            Assert.Equal(100D, CDec(Scalar("select Account_Balance from Clients where ID=@p0", clientId)))
            rv.Close()
            ClosePrints()
        End Using
    End Sub

    ''' <summary>
    ''' Online Orders > New Order for a client (delivery company mandatory): the order is created, a new item of 150 is
    ''' added (under 200, so Aramex charges 4 delivery: total 154), then one of 60 (from 200 on, delivery is free: 210), and
    ''' the online orders list shows the order with that total; opened from the list, the second item's price lowered to 20 brings
    ''' the delivery charge back (total 174).
    ''' </summary>
    <Fact>
    Public Sub Online_order_saved_with_delivery_and_listed()
        Login()
        Dim client As String = Unique("WEB CLIENT")
        Dim clientId As String = NewClient(client, "0")
        Using d As New Dialogs
            Dim lk As Frm_Lookup_Online_Orders = Forms.Frm_Lookup_Online_Orders
            Dim oo As Frm_Operations_Online_Order = NewOnlineOrder(client)
            Assert.Equal(client, oo.T_Client_Name.Text)
            Choose(oo.CB_Payment_Method, "COD")
            oo.B_Create_Order.PerformClick()
            Assert.Equal({"Delivery Company Is mandatory"}, d.Shown)
            Choose(oo.CB_DeliveredBy, "Aramex")
            Choose(oo.CB_Status, "New")
            NoErrors(Sub() oo.B_Create_Order.PerformClick())
            Dim order As String = oo.T_Order_Number.Text
            Assert.Equal(clientId, Scalar("select C_ID from Online_Order_Main where ID=@p0", order).ToString)
            Choose(oo.CB_Type, "New")
            oo.T_Description.Text = "Custom pendant"
            oo.T_Price.Text = "150"
            NoErrors(Sub() oo.B_Add.PerformClick())
            Assert.Equal("Custom pendant", oo.DG.Rows(0).Cells("Description").Value.ToString)
            Assert.Equal(154D, CDec(oo.T_Total.Text))
            Assert.Equal(154D, CDec(Scalar("select Total from Online_Order_Main where ID=@p0", order)))
            Choose(oo.CB_Type, "New")
            oo.T_Description.Text = "Chain"
            oo.T_Price.Text = "60"
            NoErrors(Sub() oo.B_Add.PerformClick())
            Assert.Equal("0", oo.T_Delivery_Charge.Text)
            Assert.Equal(210D, CDec(Scalar("select Total from Online_Order_Main where ID=@p0", order)))
            oo.Close()

            lk.T_Order_Number.Text = order
            NoErrors(Sub() lk.B_Load_Order.PerformClick())
            Dim listed As DataGridViewRow() = lk.DG.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToArray()
            Assert.Single(listed)
            Assert.Equal(client, listed(0).Cells("Name").Value.ToString)
            Assert.Equal("Aramex", listed(0).Cells("Delivery_Company").Value.ToString)
            Assert.Equal(210D, CDec(listed(0).Cells("Total").Value))
            lk.DG.Rows(0).Selected = True
            NoErrors(Sub() lk.DG_CellContentClick(Nothing, Nothing))
            oo = Application.OpenForms.OfType(Of Frm_Operations_Online_Order).Single()
            oo.DG.ClearSelection()
            oo.DG.Rows.Cast(Of DataGridViewRow).First(Function(r) Not r.IsNewRow AndAlso r.Cells("Description").Value.ToString = "Chain").Selected = True
            NoErrors(Sub() Raise(oo, "DG_CellContentClick", New DataGridViewCellEventArgs(1, 0)))
            Assert.Equal(60D, CDec(oo.T_Price.Text))
            oo.T_Price.Text = "20"
            d.Answer = DialogResult.Yes
            oo.B_Update.PerformClick()
            Assert.Equal(174D, CDec(Scalar("select Total from Online_Order_Main where ID=@p0", order)))
            oo.Close()
            lk.Close()
            Assert.Equal(2, d.Shown.Count)
        End Using
    End Sub
End Class
