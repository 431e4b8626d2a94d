Imports System.IO

''' <summary>
''' Repair, polish, setting, special, production and manufacturing orders, appraisals and gold purchase.
''' Each test does its job through the forms its menu opens (behind the licence check, ADMIN logged in; clients,
''' suppliers and workers made with unique names) and checks the rows saved, the balances moved and what is shown.
''' </summary>
<Collection("Program")>
Public Class OrdersTests

    ''' <summary>Clicks a button whose work ends by printing to a printer: there is none here, so only that step fails.</summary>
    Private Shared Sub ClickPrinting(button As Control)
        Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Sub() Click(button))
        Assert.IsType(Of Drawing.Printing.InvalidPrinterException)(ex.GetBaseException())
        Dialogs.Pump()
    End Sub

    ''' <summary>Whether a report viewer shows the text in a cell of one of its grids.</summary>
    Private Shared Function Shows(viewer As Control, text As String) As Boolean
        Return viewer.Controls.Cast(Of Control).Any(Function(c) If(TypeOf c Is DataGridView, DirectCast(c, DataGridView).Rows.Cast(Of DataGridViewRow).Any(Function(r) r.Cells.Cast(Of DataGridViewCell).Any(Function(x) text.Equals(x.Value))), Shows(c, text)))
    End Function

    ''' <summary>
    ''' Sets up a polish service of this price in Polish > Setup Services, maps it on the first button in Setup Services
    ''' Mapping, opens Polish > Polish Orders for the client picked in the look-up and takes qty of the service, which
    ''' becomes a pending line.
    ''' </summary>
    Private Shared Function PolishPendingLine(client As String, service As String, price As Integer, qty As String) As Frm_Operations_Polish_New
        Raise(Forms.Frm_Main, "SetupServicesToolStripMenuItem_Click")
        Dialogs.Pump()
        Dim setup As Frm_Setup_Description = Application.OpenForms.OfType(Of Frm_Setup_Description).Single()
        setup.T_Description.Text = service
        setup.T_Price.Text = CStr(price)
        setup.T_Directory.Text = "none.png"
        Click(setup.Button1)
        setup.Close()
        Table("delete from da_fast_sales where Type='1' and Row=1; insert into da_fast_sales (C1, C2, C3, Type, Row) values ('0', '0', '0', '1', 1)")
        Raise(Forms.Frm_Main, "SetupServicesMappingToolStripMenuItem_Click")
        Dialogs.Pump()
        Dim map As Frm_Setup_Fast_Sales = Forms.Frm_Setup_Fast_Sales
        map.DG1.CurrentCell = map.DG1(2, 0)
        Raise(map, "DG_FAST_CellClick", New DataGridViewCellEventArgs(2, 0))
        map.CB_Description.Text = service
        Click(map.B_Search)
        map.DG.Rows(0).Selected = True
        Raise(map, "DG_Main_CellContentClick", New DataGridViewCellEventArgs(0, 0))
        Click(map.B_Save)
        map.Close()
        Raise(Forms.Frm_Main, "PolishOrdersToolStripMenuItem_Click")
        Dialogs.Pump()
        PickInLookUp(client)
        Dim po As Frm_Operations_Polish_New = Forms.Frm_Operations_Polish_New
        po.T_Item_Qty.Text = qty
        po.DG1.CurrentCell = po.DG1(2, 0)
        Raise(po, "DG_FAST_CellClick", New DataGridViewCellEventArgs(2, 0))
        Return po
    End Function

    ''' <summary>[GOLD PURCHASE] for the client picked in the look-up: a line of 18K at 60 a gram is added.</summary>
    Private Shared Function BuyGoldLine(client As String, description As String, weight As String) As Frm_Operations_Buy_Gold
        Raise(Forms.Frm_Main, "B_Gold_Purchase_Click_1")
        Dialogs.Pump()
        Dim bg As Frm_Operations_Buy_Gold = Forms.Frm_Operations_Buy_Gold
        Click(bg.BP_utton2)
        PickInLookUp(client)
        Choose(bg.CB_Stock_Type, "18K")
        bg.T_Description.Text = description
        bg.T_Weight.Text = weight
        bg.T_Buying_Price_Main.Text = "60"
        Click(bg.B_Add)
        Return bg
    End Function

    ''' <summary>Runs a user's step with pictures kept in the database (Images_Location DB) and fails on the errors it threw.</summary>
    Private Shared Sub PicturesInDatabase(stepRun As Action)
        WithPicturesInDatabase(Sub() NoErrors(stepRun))
    End Sub

    ''' <summary>[PRODUCTION] opens the production order (default module); a new ring order is created for the client picked in the look-up.</summary>
    Private Shared Function NewProductionOrder(client As String, description As String) As Frm_Operations_Production_Order
        Raise(Forms.Frm_Main, "B_Production_Orders_Click_1")
        Dialogs.Pump()
        Dim po As Frm_Operations_Production_Order = Forms.Frm_Operations_Production_Order
        Click(po.B_New)
        Click(po.BP_Load_Client)
        PickInLookUp(client)
        po.CB_Product.Text = "Ring"
        po.T_Description.Text = description
        Click(po.B_Create_Product)
        Return po
    End Function

    ''' <summary>
    ''' Adds an 18K gold line of the supplier picked in the look-up, of this weight and labour (a gram, fixed), on the order's
    ''' line form, the gold type picked from the type list (it offered "Gold/Silver", which Add took to the Others form).
    ''' </summary>
    Private Shared Sub AddGoldLine(po As Frm_Operations_Production_Order, supplier As String, weight As String, perGram As String, fixedLabour As String)
        Choose(po.CB_Product_Detail_Type, "Gold/Silver/Platinum")
        Assert.Equal("Gold/Silver/Platinum", po.CB_Product_Detail_Type.SelectedItem)
        Click(po.B_Add)
        Dim gold As Frm_Operations_Production_Gold = Forms.Frm_Operations_Production_Gold
        Click(gold.BP_Load_Supplier_Gold)
        PickInLookUp(supplier)
        Choose(gold.CB_Stock_Type, "18K")
        gold.T_Weight.Text = weight
        gold.T_Labor_Cost_Price_Usd.Text = perGram
        gold.T_Labor_Cost_Price_Usd_Fixed.Text = fixedLabour
        Click(gold.B_Save)
    End Sub

    ''' <summary>
    ''' Special Orders Management: a new order for the client picked in the look-up, with a line of the given type of the
    ''' supplier picked in the look-up; the line is picked, which opens its page. A down payment, if given, is paid in cash.
    ''' </summary>
    Private Shared Function SpecialOrderLine(client As String, supplier As String, product As String, description As String, type As String, Optional downPayment As String = "") As Frm_Operations_Special_Order
        Dim so As Frm_Operations_Special_Order = Forms.Frm_Operations_Special_Order
        so.Show()
        Dialogs.Pump()
        Click(so.B_New)
        Click(so.BP_Load_Client)
        PickInLookUp(client)
        so.CB_Product.Text = product
        so.T_Description.Text = description
        so.T_QTY.Text = "1"
        so.T_Down_Payment.Text = downPayment
        Click(so.B_Create_Product1)
        Click(so.BP_utton2)
        PickInLookUp(supplier)
        so.CB_Type.Text = type
        Click(so.B_Add1)
        so.DG_Product_Details.Rows(0).Selected = True
        Raise(so, "DataGridView1_CellContentClick", New DataGridViewCellEventArgs(1, 0))
        Return so
    End Function

    ''' <summary>
    ''' [REPAIRS / CUSTOM ORDERS]: a repair order is created for a client from the look-up, a service line of a
    ''' supplier added (Pending), the line finished with its weight after and supplier charge (loss stored, supplier's
    ''' balance moved), and the order saved Finished with its selling total. Its PRINT A4's EMAIL ORDER mails the client.
    ''' </summary>
    <Fact>
    Public Sub repair_order_saved_for_a_client_and_finished()
        Login()
        Dim client As String = Unique("RO CLIENT"), supplier As String = Unique("RO SUPP")
        Dim cid As String = NewClient(client, "0")
        Dim address As String = Guid.NewGuid().ToString("N").Substring(0, 10) & "@client.example"
        Table("update Clients set Email=@p1 where ID=@p0", cid, address)
        Dim sid As String = NewSupplier(supplier)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim ro As Frm_Operations_Repair_Order = Forms.Frm_Operations_Repair_Order
            ro.Show()
            Dialogs.Pump()
            Click(ro.B_New)
            Click(ro.BP_Load_Client)
            PickInLookUp(client)
            Choose(ro.CB_Category, "Repair Order")
            ro.CB_Warehouse.Text = "MAIN"
            ro.CB_Product_Name.Text = "Ring"
            Click(ro.B_Create_Product)
            Dim pid As String = Scalar("select ID from Product where Client_Id=@p0", cid).ToString
            ro.CB_Type_Of_Service.Text = "Resize"
            Click(ro.BP_Select)
            PickInLookUp(supplier)
            ro.CB_Product.Text = "Ring"
            ro.T_Description.Text = "resize to 54"
            ro.T_Weight_Before.Text = "3.2"
            Click(ro.Button4)
            Assert.Equal("Pending", Scalar("select Status from Product_Details where P_ID=@p0", pid).ToString)
            ' Print Receipt stages the order's ticket and prints it as many times as Repair_Receipt_Copies (1); the
            ' receipt form prints from its Load with no printer here, so that print is the click's one error.
            Dim printed As New List(Of Exception)
            Dim h As Threading.ThreadExceptionEventHandler = Sub(s, e) printed.Add(e.Exception)
            AddHandler Application.ThreadException, h
            Try
                Click(ro.B_Print_Receipt)
            Finally
                RemoveHandler Application.ThreadException, h
            End Try
            Assert.IsType(Of Drawing.Printing.InvalidPrinterException)(Assert.Single(printed))
            Application.OpenForms.OfType(Of Frm_Print_MO).ToList().ForEach(Sub(f) f.Close())
            Assert.Equal(client, Scalar("select Name from Z_MO where R_ID=@p0", "*R" & pid & "*").ToString)
            Click(ro.Button3)
            Dim a4 As Frm_Print_Repair = Application.OpenForms.OfType(Of Frm_Print_Repair).Single()
            Forms.Frm_Main.Invoice_Directory = Path.Combine(Path.GetTempPath(), "ro-mail-" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
            Try
                a4.Button1.PerformClick()
            Catch ex As ComponentModel.Win32Exception
                ' The export (the mail's attachment) ends opening its folder in the desktop's file manager; there is none here.
            End Try
            Click(a4.Button2)
            a4.Close()
            Assert.Equal(1, CInt(Scalar("select count(*) from Email_Logging where Email_To=@p0", address)))
            ro.DG_Product_Details.Rows(0).Selected = True
            Raise(ro, "DataGridView1_CellContentClick", New DataGridViewCellEventArgs(1, 0))
            ro.CB_Status.Text = "Finished"
            ro.T_Weight_After.Text = "3.1"
            ro.T_Supplier_USD.Text = "20"
            ro.T_Item_Selling_Price_USD.Text = "35"
            Click(ro.B_Update)
            ro.T_Cost_Price_Labor.Text = "20"
            Choose(ro.CB_Product_Status, "Finished")
            Click(ro.B_Save_Close)
            Dim line As DataRow = Table("select Status, Loss, Item_Selling_Price from Product_Details where P_ID=@p0", pid).Rows(0)
            Assert.Equal("Finished", line("Status").ToString)
            Assert.Equal(0.1D, Math.Round(CDec(line("Loss")), 3))
            Assert.Equal(20D, CDec(Scalar("select Account_Balance from Suppliers where ID=@p0", sid)))
            Dim order As DataRow = Table("select Status, Total_Selling_Price from Product where ID=@p0", pid).Rows(0)
            Assert.Equal("Finished", order("Status").ToString)
            Assert.Equal(35D, CDec(order("Total_Selling_Price")))
            Assert.DoesNotContain("Operation Failed.", d.Shown)
            ro.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' A repair order's PRINT A4 mailed with EMAIL ORDER before any EXPORT TO PDF exports the order itself and
    ''' mails it to the client.
    ''' </summary>
    <Fact>
    Public Sub repair_order_emailed_before_exporting_mails_a_new_pdf()
        Login()
        Dim client As String = Unique("RO MAIL CLIENT")
        Dim cid As String = NewClient(client, "0")
        Dim address As String = Guid.NewGuid().ToString("N").Substring(0, 10) & "@client.example"
        Table("update Clients set Email=@p1 where ID=@p0", cid, address)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim ro As Frm_Operations_Repair_Order = Forms.Frm_Operations_Repair_Order
            ro.Show()
            Dialogs.Pump()
            Click(ro.B_New)
            Click(ro.BP_Load_Client)
            PickInLookUp(client)
            Choose(ro.CB_Category, "Repair Order")
            ro.CB_Warehouse.Text = "MAIN"
            ro.CB_Product_Name.Text = "Ring"
            Click(ro.B_Create_Product)
            Click(ro.Button3)
            Dim a4 As Frm_Print_Repair = Application.OpenForms.OfType(Of Frm_Print_Repair).Single()
            Dim dir As String = Path.Combine(Path.GetTempPath(), "ro-mail-" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
            Forms.Frm_Main.Invoice_Directory = dir
            Click(a4.Button2)
            a4.Close()
            ro.Close()
            Assert.Equal(1, CInt(Scalar("select count(*) from Email_Logging where Email_To=@p0", address)))
            Assert.Single(Directory.GetFiles(dir, "JobOrder_*.pdf"))
        End Using
    End Sub

    ''' <summary>
    ''' A repair order with two lines of one supplier, deleted, reverses each line under its own product and description.
    ''' </summary>
    <Fact>
    Public Sub repair_order_deleted_reverses_each_line_under_its_own_product()
        Login()
        Dim client As String = Unique("RO3 CLIENT"), supplier As String = Unique("RO3 SUPP")
        Dim cid As String = NewClient(client, "0"), sid As String = NewSupplier(supplier)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Forms.Frm_Operations_Repair_Order = Nothing ' a fresh form: the one an earlier repair order test used keeps that order's values in its boxes
            Dim ro As Frm_Operations_Repair_Order = Forms.Frm_Operations_Repair_Order
            ro.Show()
            Dialogs.Pump()
            Click(ro.B_New)
            Click(ro.BP_Load_Client)
            PickInLookUp(client)
            Choose(ro.CB_Category, "Repair Order")
            ro.CB_Warehouse.Text = "MAIN"
            ro.CB_Product_Name.Text = "Ring"
            Click(ro.B_Create_Product)
            For Each line As String() In {({"Ring", "resize"}), ({"Chain", "clean"})}
                ro.CB_Type_Of_Service.Text = "Resize"
                Click(ro.BP_Select)
                PickInLookUp(supplier)
                ro.CB_Product.Text = line(0)
                ro.T_Description.Text = line(1)
                Click(ro.Button4)
            Next
            Raise(ro, "Button6_Click")
            Dim remarks = Table("select Remarks from Supplier_Statement where Reference='RO DELETE' and S_ID=@p0 order by Remarks", sid).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString)
            Assert.Equal({"Chain - clean", "Ring - resize"}, remarks)
            Assert.DoesNotContain("Operation Failed.", d.Shown)
            ro.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' A service set up in Polish > Setup Services at its price is mapped on a button in Setup Services Mapping;
    ''' Polish > Polish Orders (named after the seed's service module) picks the client in the look-up; the service
    ''' picked on the fast grid becomes a pending line, the order is sent (ticket rows), the pending line is finalised
    ''' into the bill and the bill saved: the order row, the statement line and the client's balance carry its total;
    ''' Pending Orders lists it as finished, not delivered.
    ''' </summary>
    <Fact>
    Public Sub polish_order_saved_and_billed()
        Login()
        Dim client As String = Unique("POLISH CLIENT"), service As String = Unique("POLISH")
        Dim cid As String = NewClient(client, "100")
        Using d As New Dialogs
            Assert.Equal("Polish Orders", Forms.Frm_Main.PolishOrdersToolStripMenuItem.Text)
            Dim po As Frm_Operations_Polish_New = PolishPendingLine(client, service, 15, "2")
            Assert.Equal(cid, po.T_C_ID.Text)
            Assert.Equal(30D, CDec(Scalar("select Total_Price from Polish_Pending_Order where C_ID=@p0 and Description=@p1", cid, service)))
            ' The extended screen (a second display) totals the pending pieces per day and client.
            Dim screen As New Frm_Operations_Polish_Order_Extended_Screen
            Assert.Empty(OpenForm(screen))
            Assert.Equal(2D, CDec(screen.DG_All_Dates.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso r.Cells("Name").Value.ToString = client).Cells("QTY").Value))
            screen.Close()
            ClickPrinting(po.B_Send_Order)
            Assert.Equal(2D, CDec(Scalar("select Qty from Polish_Pending_Order_Sent where C_ID=@p0", cid)))
            po.DG_Pending_Orders.Rows(0).Selected = True
            Raise(po, "DG_Pending_Orders_CellContentClick", New DataGridViewCellEventArgs(2, 0))
            Assert.Equal("0", Scalar("select Pending_Flag from Polish_Pending_Order where C_ID=@p0", cid).ToString.Trim)
            Assert.Equal("30", po.T_Total.Text)
            Click(po.B_General_Bill)
            Dim order As DataRow = Table("select O_ID, Total_TTC from Polish_Orders where C_ID=@p0", cid).Rows(0)
            Assert.Equal(30D, CDec(order("Total_TTC")))
            Assert.Equal(order("O_ID").ToString, Scalar("select O_ID from Polish_Order_Details where C_ID=@p0", cid).ToString)
            Assert.Equal(30D, CDec(Scalar("select Debit from Client_Statement where C_ID=@p0 and Reference='INVOICE SERVICE'", cid)))
            Assert.Equal(130D, CDec(Scalar("select Account_Balance from Clients where ID=@p0", cid)))
            Assert.Equal({"Entry successfully Saved"}, d.Shown)
            ' The home panel's Pending Orders lists the billed order among those finished and not delivered.
            Raise(Forms.Frm_Main, "B_Polish_Pending_Orders_Click")
            Dialogs.Pump()
            Dim pending As Frm_Pending_Orders = Forms.Frm_Pending_Orders
            pending.RB_FINISHED_NOT_DELIVERED.Checked = True
            pending.T_Name_Mobile.Text = client
            NoErrors(Sub() pending.B_Search.PerformClick())
            Assert.Equal(order("O_ID").ToString, pending.DG.Rows(0).Cells("Order#").Value.ToString)
            pending.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Rule: on Pending Orders, a photo captured for a finished order is saved with it at UPDATE, and the next order
    ''' updated keeps its own (no) picture (the photo was saved with neither).
    ''' </summary>
    <Fact>
    Public Sub Pending_orders_saves_a_captured_photo_with_its_order_only()
        Login()
        Dim client As String = Unique("PENDING PHOTO CLIENT")
        Dim cid As String = NewClient(client, "0")
        Dim first As Integer = 700000 + New Random().Next(99999)
        For Each oid As Integer In {first, first + 1}
            Table("insert into Polish_Orders (O_ID, Entry_Date, C_ID, Subtotal, Discount, Total, Total_VAT, Total_TTC, Delivery_Status) values (@p0, @p1, @p2, '20', '', 20, 0, 20, 'Pending')", CStr(oid), Today, cid)
        Next
        Using d As New Dialogs
            Raise(Forms.Frm_Main, "B_Polish_Pending_Orders_Click")
            Dialogs.Pump()
            Dim pending As Frm_Pending_Orders = Forms.Frm_Pending_Orders
            pending.RB_FINISHED_NOT_DELIVERED.Checked = True
            pending.T_Name_Mobile.Text = client
            NoErrors(Sub() pending.B_Search.PerformClick())
            For Each row As Integer In {0, 1}
                pending.DG.ClearSelection()
                pending.DG.Rows(row).Selected = True
                Raise(pending, "DG_CellContentClick", New DataGridViewCellEventArgs(1, row))
                If row = 0 Then
                    Click(pending.BP__Capture_Image)
                    CaptureFrame()
                End If
                NoErrors(Sub() Click(pending.B_Update))
            Next
            pending.Close()
            Assert.Empty(d.Shown)
        End Using
        Dim picture As Func(Of Integer, Object) = Function(oid) Scalar("select Image_DB from Polish_Orders where O_ID=@p0", CStr(oid))
        Assert.IsType(Of Byte())(picture(first))
        Assert.Equal(DBNull.Value, picture(first + 1))
    End Sub

    ''' <summary>
    ''' On Settings > Setting Order, NEW creates an open order for the client picked in the look-up and shows it;
    ''' two items are added (each tag goes to the print viewer); the first is completed with its charge, which puts it
    ''' on the invoice; the invoice is generated: invoice row, client statement and balance; the order stays open while
    ''' the second item is pending. Reprint Setting Order opens the invoice on the details page, shown.
    ''' </summary>
    <Fact>
    Public Sub setting_order_created_items_added_completed_and_invoiced()
        Login()
        Dim client As String = Unique("SET CLIENT")
        Dim cid As String = NewClient(client, "50")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Raise(Forms.Frm_Main, "B_Settings_Click")
            Dialogs.Pump()
            Dim so As Frm_Operations_Setting_Order = Forms.Frm_Operations_Setting_Order
            Click(so.B_New)
            PickInLookUp(client)
            Dim oid As String = Scalar("select O_ID from Setting_Orders where C_ID=@p0 and Status='Open'", cid).ToString
            Assert.Equal(oid, so.T_O_ID.Text)
            Assert.Equal(client, so.T_Client_Name.Text)
            Assert.Same(so.TP_Details, so.TC_Setting.SelectedTab)
            Assert.True(so.TP_Details.Visible)
            For Each description As String In {"Ring", "Pendant"}
                so.CB_D_Item_Description.Text = description
                so.CB_D_Employee.Text = "ADMIN"
                so.T_D_Weight_Before.Text = "4"
                Click(so.B_Add_Item)
                Application.OpenForms.Cast(Of Form).Single(Function(f) f.Name = "Frm_Print_Setting_Orders").Close()
            Next
            Assert.Equal(2, CInt(Scalar("select count(*) from Setting_Order_Items where O_ID=@p0 and Status='Pending'", oid)))
            Dim ring As DataGridViewRow = so.DG_Order_Items.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso r.Cells("Description").Value.ToString = "Ring")
            ring.Selected = True
            Raise(so, "DG_Order_Items_CellContentClick", New DataGridViewCellEventArgs(1, ring.Index))
            so.CB_D_Status.Text = "Completed"
            so.T_D_Weight_After.Text = "3.9"
            so.T_D_Charge.Text = "25"
            Click(so.B_Update_Item)
            Assert.Equal("Completed", Scalar("select Status from Setting_Order_Items where O_ID=@p0 and Description='Ring'", oid).ToString)
            Assert.Equal("25", so.T_Total.Text)
            Click(so.B_Generate_Invoice)
            Dim iid As Object = Scalar("select I_ID from Setting_Invoice_Details where O_ID=@p0 and Status='Billed'", oid)
            Assert.Equal(25D, CDec(Scalar("select Total from Setting_Invoices where I_ID=@p0", iid)))
            Assert.Equal(75D, CDec(Scalar("select Account_Balance from Clients where ID=@p0", cid)))
            Assert.Equal(25D, CDec(Scalar("select Debit from Client_Statement where C_ID=@p0", cid)))
            Assert.Equal("Open", Scalar("select Status from Setting_Orders where O_ID=@p0", oid).ToString)
            Assert.Equal({"Are you sure you want to Update the selected order item ?"}, d.Shown)
            so.Close()
            Raise(Forms.Frm_Main, "ReprintSettingOrderToolStripMenuItem_Click")
            Dialogs.Pump()
            Dim lk As Frm_LookUp_Setting = Forms.Frm_LookUp_Setting
            lk.T_Invoice_Number.Text = iid.ToString
            Click(lk.B_Search)
            lk.DG.Rows(0).Selected = True
            Raise(lk, "DG_CellContentClick", New DataGridViewCellEventArgs(1, 0))
            Dialogs.Pump()
            Assert.True(Forms.Frm_Operations_Setting_Order.TP_Details.Visible)
            Forms.Frm_Operations_Setting_Order.Close()
        End Using
    End Sub

    ''' <summary>The first stone a supplier provides for a setting order's item is stored with its weight in grams (2.5 ct gives 0.5 g).</summary>
    <Fact>
    Public Sub setting_order_provided_stone_is_stored_with_its_grams()
        Login()
        Dim client As String = Unique("SET3 CLIENT"), supplier As String = Unique("SET3 SUPPLIER")
        NewClient(client, "0")
        NewSupplier(supplier)
        Using d As New Dialogs
            Raise(Forms.Frm_Main, "B_Settings_Click")
            Dialogs.Pump()
            Dim so As Frm_Operations_Setting_Order = Forms.Frm_Operations_Setting_Order
            Click(so.B_New)
            PickInLookUp(client)
            so.CB_D_Item_Description.Text = "Ring"
            so.CB_D_Employee.Text = "ADMIN"
            so.T_D_Weight_Before.Text = "4"
            Click(so.B_Add_Item)
            Application.OpenForms.Cast(Of Form).Single(Function(f) f.Name = "Frm_Print_Setting_Orders").Close()
            so.DG_Order_Items.Rows(0).Selected = True
            Raise(so, "DG_Order_Items_CellContentClick", New DataGridViewCellEventArgs(1, 0))
            Click(so.B_Load_Client)
            PickInLookUp(supplier)
            so.CB_D_Shape.Text = "ROUND"
            so.T_D_Qty.Text = "2"
            so.T_Stones_Price.Text = "100"
            so.T_D_Weight_Stone.Text = "2.5"
            Click(so.B_Add_Item_Details)
            Assert.Equal(0.5D, CDec(Scalar("select Total_Weight_G from Setting_Order_Item_Details where OI_ID=@p0", so.Order_Item_ID)))
            so.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Rule: the Setting Order page closed while its NEW's client look-up is still open, the client picked there
    ''' gets the new order on the page shown again; the page closed and opened again from the menu loads without an
    ''' error and lists the order and the item descriptions; the order opened from the list, or by its scanned number,
    ''' shows the details page, and Back the list page.
    ''' </summary>
    <Fact>
    Public Sub setting_order_page_closed_before_the_client_is_picked()
        Login()
        Dim client As String = Unique("SET2 CLIENT"), item As String = Unique("BANGLE")
        Dim cid As String = NewClient(client, "0")
        Table("insert into Setup_Setting_Description (Description) values (@p0)", item)
        Using d As New Dialogs
            Raise(Forms.Frm_Main, "B_Settings_Click")
            Dialogs.Pump()
            Click(Forms.Frm_Operations_Setting_Order.B_New)
            Forms.Frm_Operations_Setting_Order.Close()
            PickInLookUp(client)
            Dim so As Frm_Operations_Setting_Order = Forms.Frm_Operations_Setting_Order
            Dim oid As String = Scalar("select O_ID from Setting_Orders where C_ID=@p0", cid).ToString
            Assert.True(so.Visible)
            Assert.Equal(oid, so.T_O_ID.Text)
            Assert.Same(so.TP_Details, so.TC_Setting.SelectedTab)
            so.CB_D_Item_Description.Text = item
            so.CB_D_Employee.Text = "ADMIN"
            so.T_D_Weight_Before.Text = "2"
            Click(so.B_Add_Item)
            Application.OpenForms.Cast(Of Form).Single(Function(f) f.Name = "Frm_Print_Setting_Orders").Close()
            so.Close()
            NoErrors(Sub() Raise(Forms.Frm_Main, "SettingOrderToolStripMenuItem_Click"))
            so = Forms.Frm_Operations_Setting_Order
            Assert.Contains(so.DG_Orders.Rows.Cast(Of DataGridViewRow), Function(r) Not r.IsNewRow AndAlso r.Cells("Order#").Value.ToString = oid)
            Assert.Contains(item, so.CB_D_Item_Description.Items.Cast(Of String))
            Dim row As DataGridViewRow = so.DG_Orders.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso r.Cells("Order#").Value.ToString = oid)
            row.Selected = True
            Raise(so, "DG_Orders_CellContentClick", New DataGridViewCellEventArgs(1, row.Index))
            Assert.True(so.TP_Details.Visible)
            Click(so.B_Back)
            Assert.True(so.TP_Main.Visible)
            so.T_Barcode_Order_Number.Text = "20000" & oid
            Raise(so, "T_Barcode_Order_Number_KeyPress", New KeyPressEventArgs(ChrW(Keys.Enter)))
            Assert.True(so.TP_Details.Visible)
            so.Close()
            Assert.Empty(d.Shown)
        End Using
    End Sub

    ''' <summary>
    ''' A polish return and a setting return saved three days ago, reprinted through Polish > Re-Print Return
    ''' Order and Settings > Reprint Order Return, print the date they were saved (the reprint handed the print no date).
    ''' </summary>
    <Fact>
    Public Sub Returns_reprinted_print_the_date_they_were_saved()
        Login()
        Dim cid As String = NewClient(Unique("RETURN CLIENT"), "0")
        Dim number As String = CStr(800000 + New Random().Next(99999))
        Dim saved As Date = Today.AddDays(-3)
        Table("insert into Polish_Order_Return (R_ID, O_ID, Entry_Date, C_ID, Subtotal, Discount, Total, Total_Tax, Total_TTC) values (@p0, @p0, @p1, @p2, '10', '0', 10, 0, 10)", number, saved, cid)
        Table("insert into Polish_Order_Return_Details (R_ID, O_ID, Description, Price, Qty, Total_Price, VAT_Percentage, VAT_Amount, Total_TTC) values (@p0, @p0, 'RING', 10, 1, 10, 0, 0, 10)", number)
        Table("insert into Setting_Order_Return (R_ID, O_ID, Entry_Date, C_ID, Subtotal, Discount, Total) values (@p0, @p0, @p1, @p2, '10', '0', 10)", number, saved, cid)
        Table("insert into Setting_Order_Return_Details (R_ID, O_ID, Description, Price, Qty) values (@p0, @p0, 'RING', 10, 1)", number)
        Using d As New Dialogs
            For Each menu As ToolStripMenuItem In {Forms.Frm_Main.RePrintReturnOrderToolStripMenuItem, Forms.Frm_Main.ReprintOrderReturnToolStripMenuItem}
                menu.PerformClick()
                Dialogs.Pump()
                Dim lookUp As Form = Application.OpenForms.Cast(Of Form).Single(Function(f) TypeOf f Is Frm_Lookup_Invoice_Return OrElse TypeOf f Is Frm_Lookup_Setting_Invoice_Return)
                lookUp.Controls.Find("T_Invoice_Number", True).Single().Text = number
                Click(lookUp.Controls.Find("B_Search", True).Single())
                Dim found As DataGridView = CType(lookUp.Controls.Find("DG", True).Single(), DataGridView)
                found.Rows(0).Selected = True
                Raise(lookUp, "DG_CellContentClick", New DataGridViewCellEventArgs(0, 0))
                Dialogs.Pump()
                Dim reprint As Form = Application.OpenForms.Cast(Of Form).Single(Function(f) TypeOf f Is Frm_Operations_Polish_Return OrElse TypeOf f Is Frm_Operations_Setting_Return)
                Click(reprint.Controls.Find("B_Save_Close", True).Single())
                ClosePrints()
            Next
        End Using
        Assert.Equal(saved, CDate(Scalar("select Entry_Date from Z_Polish where R_ID=@p0", number)))
        Assert.Equal(saved, CDate(Scalar("select Entry_Date from Z_Setting_Invoice where R_ID=@p0", number)))
    End Sub

    ''' <summary>Reprint Order Return: a search on a mistyped number (a letter in it) fails, and the search on the right number then lists the return.</summary>
    <Fact>
    Public Sub Setting_return_look_up_searches_again_after_a_failed_search()
        Login()
        Dim cid As String = NewClient(Unique("RETURN AGAIN CLIENT"), "0")
        Dim number As String = CStr(800000 + New Random().Next(99999))
        Table("insert into Setting_Order_Return (R_ID, O_ID, Entry_Date, C_ID, Subtotal, Discount, Total) values (@p0, @p0, @p1, @p2, '10', '0', 10)", number, Today, cid)
        Forms.Frm_Main.ReprintOrderReturnToolStripMenuItem.PerformClick()
        Dialogs.Pump()
        Dim lk As Frm_Lookup_Setting_Invoice_Return = Application.OpenForms.OfType(Of Frm_Lookup_Setting_Invoice_Return).Single()
        lk.T_Invoice_Number.Text = number & "A"
        Assert.ThrowsAny(Of Exception)(Sub() Click(lk.B_Search))
        lk.T_Invoice_Number.Text = number
        Click(lk.B_Search)
        Assert.Equal(number, lk.DG.Rows(0).Cells("Invoice#").Value.ToString)
        lk.Close()
    End Sub

    ''' <summary>
    ''' Rule: Polish > Order Return numbers a new return after the highest saved number taken as a number (with 9 and a
    ''' higher one saved it took 10); a return left unsaved with 1 of the invoice line's 2 pieces (the program ended with
    ''' it open) is removed when the next return opens, and that piece can be returned again: the line has 2 returnable
    ''' (it stayed at 1).
    ''' </summary>
    <Fact>
    Public Sub Polish_return_left_unsaved_gives_its_pieces_back_at_the_next_return()
        Login()
        Dim cid As String = NewClient(Unique("POLISH RETURN CLIENT"), "0")
        Dim invoice As String = CStr(900000 + New Random().Next(99999))
        Dim top As Integer = 1000000000 + New Random().Next(1000000)
        Table("insert into Polish_Order_Return (R_ID, O_ID, Entry_Date, C_ID, Total) values ('9', 0, @p0, @p1, 10); insert into Polish_Order_Return (R_ID, O_ID, Entry_Date, C_ID, Total) values (@p2, 0, @p0, @p1, 10)", Today, cid, CStr(top))
        Table("insert into Polish_Orders (O_ID, Entry_Date, C_ID, Subtotal, Discount, Total, Total_VAT, Total_TTC) values (@p0, @p1, @p2, '20', '', 20, 0, 20); insert into Polish_Order_Details (O_ID, C_ID, Entry_Date, Description, Price, Qty, Qty_R, Total_Price, Vat_Percentage, VAT_Amount, Total_TTC) values (@p0, @p2, @p1, 'RING POLISH', 10, 2, 2, 20, 0, 0, 20)", invoice, Today, cid)
        Dim returnable As Func(Of Decimal) = Function() CDec(Scalar("select Qty_R from Polish_Order_Details where O_ID=@p0", invoice))
        Dim open As Func(Of Frm_Operations_Polish_Return) =
            Function()
                Forms.Frm_Main.OrderReturnToolStripMenuItem.PerformClick()
                Dialogs.Pump()
                Dim lk As Frm_lookUp_Invoice = Application.OpenForms.OfType(Of Frm_lookUp_Invoice).Single()
                lk.CB_ALL_DATES.Checked = True
                lk.T_Invoice_Number.Text = invoice
                Click(lk.B_Search)
                lk.DG.Rows(0).Selected = True
                Raise(lk, "DG_CellContentClick", New DataGridViewCellEventArgs(0, 0))
                Dialogs.Pump()
                Return Application.OpenForms.OfType(Of Frm_Operations_Polish_Return).Single()
            End Function
        Using d As New Dialogs With {.Answer = DialogResult.No}
            Dim pr As Frm_Operations_Polish_Return = open()
            Assert.Equal(CStr(top + 1), pr.T_Return_Number.Text)
            pr.T_Item_Qty.Text = "1"
            pr.DG_Buffer.Rows(0).Selected = True
            Raise(pr, "DG_Buffer_CellContentClick", New DataGridViewCellEventArgs(0, 0))
            Assert.Equal(1D, returnable())
            pr.Dispose()
            pr = open()
            Assert.Equal(CStr(top + 1), pr.T_Return_Number.Text)
            Assert.Equal(2D, returnable())
            Assert.Equal(0, CInt(Scalar("select count(*) from Polish_Order_Return_Details where R_ID=@p0", CStr(top + 1))))
            d.Answer = DialogResult.Yes
            pr.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Rule: Settings > Order Return numbers a new return after the highest saved number taken as a number; a return of
    ''' an invoice line's 2 pieces closed without saving gives them back to the line, as does one left unsaved (the
    ''' program ended with it open) when the next return opens: the line is listed again with 2 (it stayed at 0, off
    ''' the list).
    ''' </summary>
    <Fact>
    Public Sub Setting_return_not_saved_gives_its_pieces_back()
        Login()
        Dim cid As String = NewClient(Unique("SET RETURN CLIENT"), "0")
        Dim invoice As String = CStr(900000 + New Random().Next(99999))
        Dim top As Integer = 1000000000 + New Random().Next(1000000)
        Table("insert into Setting_Order_Return (R_ID, O_ID, Entry_Date, C_ID, Total) values ('9', 0, @p0, @p1, 10); insert into Setting_Order_Return (R_ID, O_ID, Entry_Date, C_ID, Total) values (@p2, 0, @p0, @p1, 10)", Today, cid, CStr(top))
        Table("insert into Setting_Invoices (I_ID, Entry_Date, C_ID, Subtotal, Discount, Total) values (@p0, @p1, @p2, '50', '', 50); insert into Setting_Invoice_Details (I_ID, O_ID, Entry_Date, C_ID, Description, Qty, Qty_R, Charge, Stone_Price, Total_Price, Status, Delete_Flag) values (@p0, 0, @p1, @p2, 'RING', 2, 2, '25', 0, 50, 'Billed', '0')", invoice, Today, cid)
        Dim returnable As Func(Of Decimal) = Function() CDec(Scalar("select Qty_R from Setting_Invoice_Details where I_ID=@p0", invoice))
        Dim open As Func(Of Frm_Operations_Setting_Return) =
            Function()
                Forms.Frm_Main.OrderReturnToolStripMenuItem1.PerformClick()
                Dialogs.Pump()
                Dim lk As Frm_LookUp_Setting = Application.OpenForms.OfType(Of Frm_LookUp_Setting).Single()
                lk.T_Invoice_Number.Text = invoice
                Click(lk.B_Search)
                lk.DG.Rows(0).Selected = True
                Raise(lk, "DG_CellContentClick", New DataGridViewCellEventArgs(0, 0))
                Dialogs.Pump()
                Dim sr As Frm_Operations_Setting_Return = Application.OpenForms.OfType(Of Frm_Operations_Setting_Return).Single()
                Assert.Equal(CStr(top + 1), sr.T_Return_Number.Text)
                Assert.Equal(2D, CDec(sr.DG_Buffer.Rows(0).Cells("Qty_R").Value))
                sr.DG_Buffer.Rows(0).Selected = True
                Raise(sr, "DG_Buffer_CellContentClick", New DataGridViewCellEventArgs(0, 0))
                Assert.Equal(0D, returnable())
                Return sr
            End Function
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            open().Close()
            Assert.Equal(2D, returnable())
            d.Answer = DialogResult.No
            open().Dispose()
            d.Answer = DialogResult.Yes
            Dim again As Frm_Operations_Setting_Return = open()
            Assert.Equal(1, CInt(Scalar("select count(*) from Setting_Order_Return_Details where R_ID=@p0", CStr(top + 1))))
            again.Close()
            Assert.Equal(2D, returnable())
        End Using
    End Sub

    ''' <summary>
    ''' A new special order for a client is created with a cash down payment, whose receipt shows the client, the
    ''' amount and the balance after it (its details page and the line's gold page shown); a gold line
    ''' of a supplier is added and its supplier charge saved, then corrected (the supplier's balance moves by the change
    ''' only); the order is saved and, opened again from the pending list, shows its client, line and cost; Back shows
    ''' the list page.
    ''' </summary>
    <Fact>
    Public Sub special_order_created_line_added_saved_and_reloaded()
        Login()
        Dim client As String = Unique("SO CLIENT"), supplier As String = Unique("SO SUPP")
        NewClient(client, "0")
        Dim sid As String = NewSupplier(supplier)
        Dim so As Frm_Operations_Special_Order
        Dim ref As String
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            so = SpecialOrderLine(client, supplier, "Pendant", "emerald pendant", "Gold", "150")
            Dim receipt As Form = Application.OpenForms.Cast(Of Form).Single(Function(f) f.Name = "Frm_Print_RV_Receipt")
            Dim paid As DataGridViewRow = receipt.Controls.Find("CrystalReportViewer1", True).Single().Controls.OfType(Of DataGridView).Single().Rows(0)
            Assert.Equal(client, paid.Cells("Name").Value.ToString)
            Assert.Equal({150D, -150D}, {CDec(paid.Cells("Amount_USD").Value), CDec(paid.Cells("Balance_USD").Value)})
            receipt.Close()
            Assert.True(so.TP_Gold.Visible)
            ref = so.T_Ref_Number.Text
            Dim pid As String = Scalar("select ID from Special_Order where Ref_Number=@p0", ref).ToString
            Assert.Equal("Gold", Scalar("select Type from Special_Order_Details where P_ID=@p0", pid).ToString)
            For Each charge As String In {"100", "120"}
                so.DG_Product_Details.Rows(0).Selected = True
                Raise(so, "DataGridView1_CellContentClick", New DataGridViewCellEventArgs(1, 0))
                so.T_G_Supplier_USD.Text = charge
                Click(so.Button3)
            Next
            Assert.Equal(120D, CDec(Scalar("select Account_Balance from Suppliers where ID=@p0", sid)))
            Choose(so.CB_Product_Status, "Pending")
            Click(so.Button13)
            Assert.Equal(120D, CDec(Scalar("select Total_Cost_USD from Special_Order where ID=@p0", pid)))
            Assert.Equal({"Are you sure you want to Update the Special_Order Entry ?", "Special Order successfully Updated"}, d.Shown)
            so.Close()
        End Using
        so = Forms.Frm_Operations_Special_Order
        so.Show()
        Dialogs.Pump()
        Dim row As DataGridViewRow = so.DG_Products.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso r.Cells("Ref_Number").Value.ToString = ref)
        row.Selected = True
        Raise(so, "DG_Products_CellContentClick", New DataGridViewCellEventArgs(2, row.Index))
        Assert.Equal(client, so.T_Client_Name.Text)
        Assert.Equal("emerald pendant", so.T_Description.Text)
        Assert.Equal(1, so.DG_Product_Details.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Assert.Equal(120D, CDec(so.T_Total_Cost_USD.Text))
        Click(so.B_Back)
        Assert.True(so.TP_Summary.Visible)
        so.Close()
    End Sub

    ''' <summary>
    ''' Rule: a gold line of 5 g 18K (labour 10) is its 24K weight in grams; saved Finished (USD and gold, the
    ''' default), the order's gold total and the client's gold balance and statement line carry those grams.
    ''' </summary>
    <Fact>
    Public Sub special_order_gold_line_charges_the_client_its_24k_grams()
        Login()
        Dim client As String = Unique("SO3 CLIENT"), supplier As String = Unique("SO3 SUPP")
        Dim cid As String = NewClient(client, "0")
        NewSupplier(supplier)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim so As Frm_Operations_Special_Order = SpecialOrderLine(client, supplier, "Bangle", "gold bangle", "Gold")
            Dim ref As String = so.T_Ref_Number.Text
            so.T_G_18K.Text = "5"
            so.T_G_Labor.Text = "10"
            Click(so.Button3)
            Dim grams As Decimal = Math.Round(5D * 750D / 995D, 2)
            Choose(so.CB_Product_Status, "Finished")
            Click(so.Button13)
            Assert.Equal(grams, CDec(Scalar("select Total_Gold from Special_Order where Ref_Number=@p0", ref)))
            Assert.Equal(grams, CDec(Scalar("select Account_Balance_Gold from Clients where ID=@p0", cid)))
            Assert.Equal(grams, CDec(Scalar("select Debit_Grams from Client_Statement where C_ID=@p0 and Reference='Special Order'", cid)))
            For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Name.StartsWith("Frm_Print_SO")).ToList()
                f.Close()
            Next
            so.Close()
        End Using
    End Sub

    ''' <summary>
    ''' [PRODUCTION] opens the production order (default module); a new order is created for a client, a polish
    ''' line of a supplier is added on its line form (the supplier is charged), and the order is saved "Finished - Sell":
    ''' status stored, the client charged the selling price, the production receipt shown (no printer here) with the line;
    ''' revoked, it is pending again, uncharged, and reopens. The order's page shows when it is created and reopened.
    ''' </summary>
    <Fact>
    Public Sub production_order_created_line_added_and_sold()
        Login()
        Dim client As String = Unique("PROD CLIENT"), supplier As String = Unique("PROD SUPP")
        Dim cid As String = NewClient(client, "0")
        Dim sid As String = NewSupplier(supplier)
        Dim errors As New List(Of String)
        Dim h As Threading.ThreadExceptionEventHandler = Sub(s, e) errors.Add(e.Exception.Message)
        AddHandler Application.ThreadException, h
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim po As Frm_Operations_Production_Order = NewProductionOrder(client, "engagement ring")
            Assert.True(po.TP_Details.Visible)
            Dim order As DataRow = Table("select ID, Ref_Number, Status from Production_Order where C_ID=@p0", cid).Rows(0)
            Assert.Equal("Pending", order("Status").ToString)
            Assert.Equal(order("Ref_Number").ToString, po.T_PO_Number.Text)
            Choose(po.CB_Product_Detail_Type, "Polish")
            Click(po.B_Add)
            Dim line As Frm_Operations_Production_Others = Forms.Frm_Operations_Production_Others
            Click(line.BP_Select)
            PickInLookUp(supplier)
            line.T_Description.Text = "final polish"
            line.CB_Show_Production_Sheet.Checked = True
            line.T_Cost_Charge.Text = "40"
            line.T_Selling_Charge.Text = "60"
            Click(line.B_Save)
            Assert.Equal(40D, CDec(Scalar("select Cost_Price from Production_Details where PO_ID=@p0 and Type='Polish'", po.T_PO_Number.Text)))
            Assert.Equal(40D, CDec(Scalar("select Account_Balance from Suppliers where ID=@p0", sid)))
            Assert.Equal("60", po.T_P_Selling_Price.Text)
            Choose(po.CB_Product_Status, "Finished - Sell")
            Assert.Equal("Finished - Sell", po.CB_Product_Status.SelectedItem)
            Assert.Contains("Finished", po.CB_STATUS_JOB.Items.Cast(Of String)())
            po.CB_Warehouse.Text = "MAIN"
            po.T_P_Margin_Profit.Text = "0"
            Click(po.B_Save)
            Assert.Equal("Finished - Sell", Scalar("select Status from Production_Order where ID=@p0", order("ID")).ToString)
            Assert.Equal(60D, CDec(Scalar("select Account_Balance from Clients where ID=@p0", cid)))
            Assert.Equal(60D, CDec(Scalar("select Debit from Client_Statement where C_ID=@p0 and Reference='Production Order'", cid)))
            Assert.Equal({"Are you sure you want to Update the Production Order Entry ?", "Do you want to Print a production Receipt ?"}, d.Shown)
            Assert.True(errors.Count = 0, String.Join(vbLf, errors))
            po.Close()
            ' Revoked on Return Production / Maintenance Order: pending again, the client's charge undone, and the order
            ' reopened with its client and the expected delivery date stored.
            Dim revoke As Frm_Operations_Return_Production_Maintenance_Order = Forms.Frm_Operations_Return_Production_Maintenance_Order
            revoke.Show()
            Dialogs.Pump()
            revoke.RB_Production_Orders.Checked = True
            revoke.CB_ALL_DATES.Checked = True
            revoke.T_Name_Mobile.Text = client
            Click(revoke.B_Search)
            revoke.DG.Rows(0).Selected = True
            Raise(revoke, "DG_CellContentClick", New DataGridViewCellEventArgs(0, 0))
            Assert.Equal("Pending", Scalar("select Status from Production_Order where ID=@p0", order("ID")).ToString)
            Assert.Equal(0D, CDec(Scalar("select Account_Balance from Clients where ID=@p0", cid)))
            Dim delivery As Date = CDate(Scalar("select Expected_Delivery_Date from Production_Order where ID=@p0", order("ID")))
            Dim reopened As Frm_Operations_Production_Order = Forms.Frm_Operations_Production_Order
            Assert.True(reopened.TP_Details.Visible)
            Assert.Equal(client, reopened.T_Client_Name.Text)
            Assert.Equal(delivery, reopened.DTP_Expected_Delivery_Date.Value.Date)
            ' With pictures kept in the database (Images_Location DB), Search by the client's name lists it among the pending.
            reopened.T_Name_Mobile.Text = client
            PicturesInDatabase(Sub() Click(reopened.B_Search))
            Assert.Equal(order("Ref_Number").ToString, reopened.DG_Products.Rows(0).Cells("Ref_Number").Value.ToString)
            reopened.Close()
        End Using
        RemoveHandler Application.ThreadException, h
    End Sub

    ''' <summary>
    ''' To stock: an order saved without a picture, pictures kept as files (Images_Location not DB), with an 18K gold
    ''' line of a supplier, saved "Finished - Stock" in a category: the stock item is made with its category and barcode.
    ''' Opened from Reports > Production Report, its view counts the gold line in EQUIV GOLD and FINAL COST.
    ''' </summary>
    <Fact>
    Public Sub production_order_without_a_picture_finished_to_stock()
        Login()
        Dim client As String = Unique("PROD2 CLIENT"), supplier As String = Unique("PROD2 SUPP"), job As String = Unique("SIGNET")
        Dim tag As String = Guid.NewGuid().ToString("N").Substring(0, 5).ToUpper
        NewClient(client, "0")
        NewSupplier(supplier)
        NewCategory("PRODRING " & tag, "P" & tag)
        Assert.NotEqual("DB", Forms.Frm_Main.Images_Location)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim po As Frm_Operations_Production_Order = NewProductionOrder(client, job)
            AddGoldLine(po, supplier, "5", "2", "5")
            Choose(po.CB_Category, "PRODRING " & tag)
            Choose(po.CB_Product_Status, "Finished - Stock")
            Assert.Equal("Finished - Stock", po.CB_Product_Status.SelectedItem)
            po.CB_Warehouse.Text = "MAIN"
            po.T_P_Margin_Profit.Text = "0"
            NoErrors(Sub() Click(po.B_Save))
            Dim item As DataRow = Table("select Category, Barcode, Ref_Number from Inventory where Description=@p0", job).Rows(0)
            Assert.Equal("PRODRING " & tag, item("Category").ToString)
            Assert.Equal("P" & tag & item("Ref_Number").ToString, item("Barcode").ToString)
            Assert.Equal("Finished - Stock", Scalar("select Status from Production_Order where Description=@p0", job).ToString)
            po.Close()
            Raise(Forms.Frm_Main, "ProductionReportToolStripMenuItem_Click")
            Dim report As Frm_Reports_Maintenance_Sepcial_Orders = Application.OpenForms.OfType(Of Frm_Reports_Maintenance_Sepcial_Orders).Single()
            report.RB_Production_Stock.Checked = True
            report.T_SO_Reference.Text = Scalar("select Ref_Number from Production_Order where Description=@p0", job).ToString
            Click(report.B_Load)
            report.DG.Rows(0).Selected = True
            Click(report.B_View_Details)
            Dim view As Frm_Production_Order_View = Application.OpenForms.OfType(Of Frm_Production_Order_View).Single()
            Assert.Equal(5D, CDec(view.T_P_Equivalent_Gold_18K.Text))
            Assert.Equal(Math.Round(15 + 5 * CDbl(Forms.Frm_Main.Gold_Buying_18K_Real), 2), CDbl(view.T_P_Total_Cost.Text))
            view.Close()
            report.Close()
        End Using
    End Sub

    ''' <summary>
    ''' A production order found again by its description opens with the product it was saved with, and its Update
    ''' Product keeps that product (not the description).
    ''' </summary>
    <Fact>
    Public Sub production_order_opened_again_keeps_its_product()
        Login()
        Dim client As String = Unique("PROD5 CLIENT"), job As String = Unique("BANGLE")
        NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim po As Frm_Operations_Production_Order = NewProductionOrder(client, job)
            Assert.Equal("Ring", Scalar("select Product from Production_Order where Description=@p0", job).ToString)
            po.T_Description_Filter.Text = job
            Click(po.B_Search)
            Assert.Equal("Ring", po.CB_Product.Text)
            Click(po.B_Create_Product)
            Assert.Equal("Ring", Scalar("select Product from Production_Order where Description=@p0", job).ToString)
            po.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Rule: Reports > Production Report totals every order in its range: an order saved with no cost and one with no
    ''' selling price (100 selling; 40 cost) total 100 sold, 40 cost and 60 revenue (the empty cost or price ended the sums).
    ''' </summary>
    <Fact>
    Public Sub production_report_totals_orders_with_no_cost_or_price()
        Login()
        Dim client As String = Unique("PRODTOT CLIENT")
        Dim cid As String = NewClient(client, "0")
        For Each prices As Object() In {New Object() {DBNull.Value, 100}, New Object() {40, DBNull.Value}}
            Table("insert into Production_Order (Entry_Date, Last_Modified, C_ID, Qty, Description, Status, Total_Cost, Total_Selling, Delete_Flag) values (@p0, @p0, @p1, 1, @p2, 'Finished - Sell', @p3, @p4, '0')", Now, cid, Unique("PRODTOT RING"), prices(0), prices(1))
        Next
        Using d As New Dialogs
            Raise(Forms.Frm_Main, "ProductionReportToolStripMenuItem_Click")
            Dim report As Frm_Reports_Maintenance_Sepcial_Orders = Application.OpenForms.OfType(Of Frm_Reports_Maintenance_Sepcial_Orders).Single()
            report.T_Name_Mobile.Text = client
            NoErrors(Sub() Click(report.B_Load))
            Assert.Equal({100.0, 40.0, 60.0}, {CDbl(report.T_Total_USD.Text), CDbl(report.T_Total_Cost.Text), CDbl(report.T_Total_Revenue.Text)})
            report.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Rule: a gold line of a supplier (10 g of 18K at 2 a gram plus 5 fixed labour) charges the supplier 25 and
    ''' 7.54 g; the line deleted on the order, or taken back to be edited, gives both back.
    ''' </summary>
    <Fact>
    Public Sub production_gold_line_deleted_or_edited_gives_the_supplier_charge_back()
        Login()
        Dim client As String = Unique("PROD4 CLIENT"), supplier As String = Unique("PROD4 SUPP")
        NewClient(client, "0")
        Dim sid As String = NewSupplier(supplier)
        Dim balance As Func(Of Decimal()) = Function() Table("select Account_Balance, Account_Balance_Gold from Suppliers where ID=@p0", sid).Rows(0).ItemArray.Select(Function(x) CDec(x)).ToArray()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim po As Frm_Operations_Production_Order = NewProductionOrder(client, Unique("CHARM"))
            For Each button As Button In {po.B_Delete, po.B_Delete_Update}
                AddGoldLine(po, supplier, "10", "2", "5")
                Assert.Equal({25D, 7.54D}, balance())
                po.DG_Product_Details.Rows(0).Selected = True
                Raise(po, "DG_Product_Details_CellContentClick", New DataGridViewCellEventArgs(0, 0))
                Click(button)
                Assert.Equal({0D, 0D}, balance())
            Next
            Forms.Frm_Operations_Production_Gold.Close()
            Assert.DoesNotContain("Operation Failed.", d.Shown)
            po.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Rule: with multiple-quantity handling on, an order of quantity 0 whose gold line (10 g of 18K at 2 a gram plus 5
    ''' fixed, charged once: 25 and 7.54 g) is taken back to be edited gives the charge back once, and the edit ends (it
    ''' edited without end; the test's thread is stopped after 30 seconds).
    ''' </summary>
    <Fact>
    Public Sub production_gold_line_of_an_order_of_quantity_0_edited_ends()
        Login()
        Dim client As String = Unique("PROD7 CLIENT"), supplier As String = Unique("PROD7 SUPP")
        NewClient(client, "0")
        Dim sid As String = NewSupplier(supplier)
        Dim balance As Func(Of Decimal()) = Function() Table("select Account_Balance, Account_Balance_Gold from Suppliers where ID=@p0", sid).Rows(0).ItemArray.Select(Function(x) CDec(x)).ToArray()
        Dim kept As String = Forms.Frm_Main.Production_Multiple_QTY_Handling
        Dim testThread As Threading.Thread = Threading.Thread.CurrentThread
        Dim timedOut As Boolean = False
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Forms.Frm_Main.Production_Multiple_QTY_Handling = "1"
            Try
                Dim po As Frm_Operations_Production_Order = NewProductionOrder(client, Unique("TIEPIN"))
                po.T_QTY.Text = "0"
                AddGoldLine(po, supplier, "10", "2", "5")
                Assert.Equal({25D, 7.54D}, balance())
                po.DG_Product_Details.Rows(0).Selected = True
                Raise(po, "DG_Product_Details_CellContentClick", New DataGridViewCellEventArgs(0, 0))
                Using guard As New Threading.Timer(Sub(s)
                                                       timedOut = True
                                                       testThread.Abort()
                                                   End Sub, Nothing, 30000, Threading.Timeout.Infinite)
                    Try
                        Click(po.B_Delete_Update)
                    Catch ex As Exception When timedOut
                        If testThread.ThreadState.HasFlag(Threading.ThreadState.AbortRequested) Then Threading.Thread.ResetAbort()
                    End Try
                End Using
                Assert.False(timedOut, "The edit of the gold line did not end within 30 seconds.")
                Assert.Equal({0D, 0D}, balance())
                Forms.Frm_Operations_Production_Gold.Close()
                po.Close()
            Finally
                Forms.Frm_Main.Production_Multiple_QTY_Handling = kept
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Rule: a silver line deleted on the order after a gold line of the same order was deleted (10 g of 18K, 7.54 g
    ''' given back) debits no grams on the supplier's statement, as its gold balance does not move (the statement row
    ''' took the gold line's 7.54 g).
    ''' </summary>
    <Fact>
    Public Sub production_silver_line_deleted_after_a_gold_line_debits_no_grams()
        Login()
        Dim client As String = Unique("PROD8 CLIENT"), supplier As String = Unique("PROD8 SUPP")
        NewClient(client, "0")
        Dim sid As String = NewSupplier(supplier)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim po As Frm_Operations_Production_Order = NewProductionOrder(client, Unique("CUFFLINK"))
            AddGoldLine(po, supplier, "10", "2", "5")
            po.DG_Product_Details.Rows(0).Selected = True
            Raise(po, "DG_Product_Details_CellContentClick", New DataGridViewCellEventArgs(0, 0))
            Click(po.B_Delete)
            Assert.Equal(7.54D, CDec(Scalar("select Debit_Grams from Supplier_Statement where S_ID=@p0 and Reference='Delete PO' order by ID desc", sid)))
            Choose(po.CB_Product_Detail_Type, "Gold/Silver/Platinum")
            Click(po.B_Add)
            Dim silver As Frm_Operations_Production_Gold = Forms.Frm_Operations_Production_Gold
            Click(silver.BP_Load_Supplier_Gold)
            PickInLookUp(supplier)
            Choose(silver.CB_Stock_Type, "Silver")
            silver.T_Weight.Text = "10"
            silver.T_Labor_Cost_Price_Usd.Text = "2"
            silver.T_Labor_Cost_Price_Usd_Fixed.Text = "5"
            Click(silver.B_Save)
            po.DG_Product_Details.Rows(0).Selected = True
            Raise(po, "DG_Product_Details_CellContentClick", New DataGridViewCellEventArgs(0, 0))
            Click(po.B_Delete)
            Dim row As DataRow = Table("select Debit_Grams, Balance_Before_Grams, Balance_After_Grams from Supplier_Statement where S_ID=@p0 and Reference='Delete PO' order by ID desc", sid).Rows(0)
            Assert.Equal({0D, 0D, 0D}, row.ItemArray.Select(Function(x) CDec(x)).ToArray())
            Assert.Equal(0D, CDec(Scalar("select Account_Balance_Gold from Suppliers where ID=@p0", sid)))
            Assert.DoesNotContain("Operation Failed.", d.Shown)
            po.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Rule: PRINT of the pending orders (shown for the business "cydevan") copies the orders the list shows into the
    ''' open-orders report: a search that finds no order prints an empty report (it threw), one that finds a single
    ''' order prints that order.
    ''' </summary>
    <Fact>
    Public Sub production_pending_orders_printed_as_listed()
        Login()
        Dim client As String = Unique("PROD9 CLIENT"), job As String = Unique("LOCKET")
        NewClient(client, "0")
        Dim kept As String = Forms.Frm_Main.Business_Name
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Forms.Frm_Main.Business_Name = "cydevan"
            Try
                Dim po As Frm_Operations_Production_Order = NewProductionOrder(client, job)
                po.T_Name_Mobile.Text = Unique("NOBODY")
                Click(po.B_Search)
                NoErrors(Sub() Click(po.B_PRINT))
                Assert.Equal(0, CInt(Scalar("select count(*) from Z_MO")))
                Application.OpenForms.OfType(Of Frm_Print_Production_Open_Orders).Single().Close()
                po.T_Name_Mobile.Text = client
                Click(po.B_Search)
                NoErrors(Sub() Click(po.B_PRINT))
                Assert.Equal({job}, Table("select Description from Z_MO").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray())
                Application.OpenForms.OfType(Of Frm_Print_Production_Open_Orders).Single().Close()
                po.Close()
            Finally
                Forms.Frm_Main.Business_Name = kept
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Rule: a white diamond line with a GIA certificate (0.5 ct at 1000 a carat, of a supplier), viewed, or taken back
    ''' to be edited, opens with its certificate ticked, and saved again keeps it.
    ''' </summary>
    <Fact>
    Public Sub production_stone_line_viewed_or_edited_keeps_its_certificate()
        Login()
        Dim client As String = Unique("PROD5 CLIENT"), supplier As String = Unique("PROD5 SUPP")
        NewClient(client, "0")
        ' Not the run's first supplier: the edit once read the supplier's id for the certificate box (id 1 read as ticked).
        NewSupplier(Unique("PROD5 OTHER"))
        NewSupplier(supplier)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim po As Frm_Operations_Production_Order = NewProductionOrder(client, Unique("SOLITAIRE"))
            Choose(po.CB_Product_Detail_Type, "White Diamond")
            Click(po.B_Add)
            Dim stone As Frm_Operations_Production_Stones = Forms.Frm_Operations_Production_Stones
            Click(stone.BP_Select)
            PickInLookUp(supplier)
            stone.T_Carat.Text = "0.5"
            stone.T_Stone_Size.Text = "1"
            stone.T_Purchase_Price_Carat.Text = "1000"
            stone.T_Selling_Price_Carat.Text = "1500"
            stone.CB_Certificate.Checked = True
            stone.CB_Certificate_Type.Text = "GIA"
            stone.T_Certificate_Number.Text = "123"
            Click(stone.B_Save)
            po.RB_Stones.Checked = True
            Click(po.B_Load)
            po.DG_Product_Details.Rows(0).Selected = True
            Raise(po, "DG_Product_Details_CellContentClick", New DataGridViewCellEventArgs(0, 0))
            Click(po.B_View)
            stone = Forms.Frm_Operations_Production_Stones
            Assert.True(stone.CB_Certificate.Checked)
            stone.Close()
            Raise(po, "DG_Product_Details_CellContentClick", New DataGridViewCellEventArgs(0, 0))
            Click(po.B_Delete_Update)
            stone = Forms.Frm_Operations_Production_Stones
            Assert.True(stone.CB_Certificate.Checked)
            Click(stone.B_Save)
            Assert.Equal("1", Scalar("select Certificate_Flag from Production_Details where PO_ID=@p0 and Delete_Flag='0'", po.T_PO_Number.Text).ToString.Trim)
            Assert.DoesNotContain("Operation Failed.", d.Shown)
            po.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Rule: a stone import by a barcode that is not in stock says so and leaves IMPORT on the stone line's page, so the
    ''' barcode can be corrected and the import tried again.
    ''' </summary>
    <Fact>
    Public Sub production_stone_import_of_an_unknown_barcode_can_be_retried()
        Login()
        Dim client As String = Unique("PROD6 CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim po As Frm_Operations_Production_Order = NewProductionOrder(client, Unique("STUD"))
            Choose(po.CB_Product_Detail_Type, "White Diamond")
            Click(po.B_Add)
            Dim stone As Frm_Operations_Production_Stones = Forms.Frm_Operations_Production_Stones
            stone.T_Import_Ref_Number.Text = Unique("NOSTOCK")
            stone.T_Import_Carat.Text = "0.5"
            Click(stone.BP_Import)
            Assert.Contains("Item doesn't exist", d.Shown)
            Assert.True(stone.BP_Import.Visible)
            stone.Close()
            po.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Rule: a new production order's picture, pictures kept as files, is put in the folder named after the number the
    ''' order is saved with (it went to the folder of the number shown before the save): on Production Module3, a
    ''' picture uploaded; on the Production Order module, a picture captured, after the online integration drew a number.
    ''' </summary>
    <Fact>
    Public Sub production_order_picture_goes_to_the_folder_of_its_saved_number()
        Login()
        Dim client As String = Unique("PRODPIC CLIENT"), job As String = Unique("CUFFLINK")
        Dim cid As String = NewClient(client, "0")
        Assert.NotEqual("DB", Forms.Frm_Main.Images_Location)
        Dim kept As String = Forms.Frm_Main.Default_Production_Module
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Forms.Frm_Main.Default_Production_Module = "Module3"
            Try
                Raise(Forms.Frm_Main, "B_Production_Orders_Click_1")
            Finally
                Forms.Frm_Main.Default_Production_Module = kept
            End Try
            Dialogs.Pump()
            Dim pr As Frm_Operations_Production = Forms.Frm_Operations_Production
            Click(pr.B_New)
            Click(pr.BP_Load_Client)
            PickInLookUp(client)
            pr.T_Description.Text = Unique("BROOCH")
            ' Upload Image as its file dialog hands the picked file over: its path and its name.
            pr.Directory = "C:/Backoffice/Gallery/Empty.jpg"
            pr.File_Name = "Brooch.jpg"
            pr.PB_Gallery1.BackgroundImage = Drawing.Image.FromFile(pr.Directory)
            NoErrors(Sub() Click(pr.B_Create_Order))
            Dim saved As String = CStr(Scalar("select PO_Number from Production where C_ID=@p0", cid))
            Assert.Equal(Forms.Frm_Main.Production_Order_Directory & saved & "\", pr.PO_Directory)
            Assert.True(Directory.Exists(pr.PO_Directory))
            pr.Close()
            Raise(Forms.Frm_Main, "B_Production_Orders_Click_1")
            Dialogs.Pump()
            Dim po As Frm_Operations_Production_Order = Forms.Frm_Operations_Production_Order
            Click(po.B_New)
            ' The online integration draws its order numbers from the same table, so the number shown is not the one drawn.
            Table("insert into Production_Ref_Number (Dummy_Field) values ('')")
            Click(po.BP_Load_Client)
            PickInLookUp(client)
            po.CB_Product.Text = "Ring"
            po.T_Description.Text = job
            NoErrors(Sub() Click(po.BP_Capture_Image))
            CaptureFrame()
            NoErrors(Sub() Click(po.B_Create_Product))
            Dim order As DataRow = Table("select Ref_Number, Image_File_Directory from Production_Order where Description=@p0", job).Rows(0)
            Assert.Equal(Forms.Frm_Main.Production_Order_Directory & order("Ref_Number").ToString & "\" & po.File_Name, order("Image_File_Directory").ToString)
            po.Close()
        End Using
    End Sub

    ''' <summary>
    ''' On Production Module3 (Frm_Operations_Production): NEW opens the order's page, and the order is made for the
    ''' client picked in its look-up. A stone line (0.5 ct, 100), an 18K gold line (20 fixed labour) and a service (30), each
    ''' of the supplier picked in its own look-up, charge that supplier and are listed with its name; the gold line deleted
    ''' takes its charge back. BACK returns to the first page, whose NEW opens the order's page again.
    ''' </summary>
    <Fact>
    Public Sub production_module3_stone_line_added_and_gold_line_deleted()
        Login()
        Dim kept As String = Forms.Frm_Main.Default_Production_Module
        Dim client As String = Unique("PROD3 CLIENT"), supplier As String = Unique("PROD3 SUPP")
        Dim cid As String = NewClient(client, "0")
        Dim sid As String = NewSupplier(supplier)
        Dim balance As Func(Of Decimal) = Function() CDec(Scalar("select Account_Balance from Suppliers where ID=@p0", sid))
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Forms.Frm_Main.Default_Production_Module = "Module3"
            Try
                Raise(Forms.Frm_Main, "B_Production_Orders_Click_1")
            Finally
                Forms.Frm_Main.Default_Production_Module = kept
            End Try
            Dialogs.Pump()
            Dim pr As Frm_Operations_Production = Forms.Frm_Operations_Production
            Click(pr.B_New)
            Assert.True(pr.TP_Details.Visible)
            Click(pr.BP_Load_Client)
            PickInLookUp(client)
            pr.T_Description.Text = Unique("BROOCH")
            Click(pr.B_Create_Order)
            Assert.Equal(pr.T_PO_Number.Text, CStr(Scalar("select PO_Number from Production where C_ID=@p0", cid)))
            Click(pr.BP_Search1)
            PickInLookUp(supplier)
            pr.T_Carat.Text = "0.5"
            pr.T_Purchase_Price_Carat.Text = "200"
            pr.T_Total_Cost.Text = "100"
            pr.CB_S_Add_Cost.Checked = True
            NoErrors(Sub() Click(pr.B_Add))
            Assert.Equal(100D, balance())
            Assert.Equal("0.5", Scalar("select Carat from Production_Stone_Details where PO_Number=@p0", pr.PO_ID).ToString)
            Assert.Equal(0.5D, CDec(pr.T_TOTAL_CARATS.Text))
            Assert.Equal(supplier, pr.DG_Stones.Rows(0).Cells("Name").Value.ToString)
            Click(pr.BP_loup)
            PickInLookUp(supplier)
            Choose(pr.CB_Stock_Type, "18K")
            pr.T_Weight_Gold.Text = "10"
            pr.T_Labor_FIXED.Text = "20"
            pr.CB_G_Add_Cost.Checked = True
            NoErrors(Sub() Click(pr.B_ADD_GOLD))
            Assert.Equal(120D, balance())
            Assert.Equal(supplier, pr.DG_Gold.Rows(0).Cells("Name").Value.ToString)
            pr.DG_Gold.Rows(0).Selected = True
            NoErrors(Sub() Raise(pr, "DG_Gold_CellContentClick", New DataGridViewCellEventArgs(0, 0)))
            Assert.Equal(100D, balance())
            Assert.Equal("1", Scalar("select Delete_Flag from Production_Service_Details where PO_Number=@p0", pr.PO_ID).ToString.Trim)
            Click(pr.BP_Search2)
            PickInLookUp(supplier)
            pr.T_Service_Cost.Text = "30"
            pr.CB_O_Add_Cost.Checked = True
            NoErrors(Sub() Click(pr.B_Add_Service))
            Assert.Equal(130D, balance())
            Assert.Equal(supplier, pr.DG_Services.Rows(0).Cells("Name").Value.ToString)
            Assert.DoesNotContain("Operation Failed.", d.Shown)
            Click(pr.B_Back)
            Assert.Same(pr.TP_Summary, pr.TC_Production.SelectedTab)
            Assert.True(pr.TP_Summary.Visible)
            Assert.False(pr.TC_Production.TabPages.Contains(pr.TP_Details))
            Click(pr.B_New)
            Assert.True(pr.TP_Details.Visible)
            pr.Close()
        End Using
    End Sub

    ''' <summary>
    ''' On Production Module3 with the main gold fund at 999: an 18K gold line of 10 g charged to its supplier adds
    ''' 7500 / 999 = 7.51 g to the supplier's gold, and the line deleted takes the same grams back, as a debit on the
    ''' statement.
    ''' </summary>
    <Fact>
    Public Sub production_module3_gold_line_deleted_gives_the_fund_grams_back()
        Login()
        Dim kept As String() = {Forms.Frm_Main.Default_Production_Module, Forms.Frm_Main.Main_Gold_Fund_Type}
        Dim client As String = Unique("PROD3G CLIENT"), supplier As String = Unique("PROD3G SUPP")
        NewClient(client, "0")
        Dim sid As String = NewSupplier(supplier)
        Dim grams As Func(Of Decimal) = Function() Math.Round(CDec(Scalar("select Account_Balance_Gold from Suppliers where ID=@p0", sid)), 2)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Forms.Frm_Main.Default_Production_Module = "Module3"
            Forms.Frm_Main.Main_Gold_Fund_Type = "999"
            Try
                Raise(Forms.Frm_Main, "B_Production_Orders_Click_1")
                Dialogs.Pump()
                Dim pr As Frm_Operations_Production = Forms.Frm_Operations_Production
                Click(pr.B_New)
                Click(pr.BP_Load_Client)
                PickInLookUp(client)
                pr.T_Description.Text = Unique("PENDANT")
                Click(pr.B_Create_Order)
                Click(pr.BP_loup)
                PickInLookUp(supplier)
                Choose(pr.CB_Stock_Type, "18K")
                pr.T_Weight_Gold.Text = "10"
                pr.CB_G_Add_Cost.Checked = True
                NoErrors(Sub() Click(pr.B_ADD_GOLD))
                Assert.Equal(7.51D, grams())
                pr.DG_Gold.Rows(0).Selected = True
                NoErrors(Sub() Raise(pr, "DG_Gold_CellContentClick", New DataGridViewCellEventArgs(0, 0)))
                Assert.Equal(0D, grams())
                Dim undo As DataRow = Table("select Debit_Grams, Credit_Grams from Supplier_Statement where S_ID=@p0 and Reference='Delete Service Gold Production'", sid).Rows(0)
                Assert.Equal({7.51D, 0D}, {Math.Round(CDec(undo(0)), 2), CDec(undo(1))})
                pr.Close()
            Finally
                Forms.Frm_Main.Default_Production_Module = kept(0)
                Forms.Frm_Main.Main_Gold_Fund_Type = kept(1)
            End Try
            Assert.DoesNotContain("Operation Failed.", d.Shown)
        End Using
    End Sub

    ''' <summary>
    ''' On Production Module2 (Frm_Operations_Production_Module2), Prod Module2 Convert 995 on: a manufacturer found
    ''' by name takes 10.00 g of 18K casting in and gives 9.80 g of 22K casting out, both by description (no barcode) with
    ''' the EMPLOYEE picked. Each is listed on the form (DIFF 0.20, an exact decimal as on SQL Server) and in the supplier
    ''' statement converted by the TYPE picked (7.54 and 9.03 g, balance 1.49), and Reports > Production Module2 finds
    ''' both by that employee, its DIFF and LOAD GROUPING's Total Diff 0.20.
    ''' </summary>
    <Fact>
    Public Sub Production_module2_in_and_out_book_the_employee_and_the_picked_karat()
        Login()
        Dim supplier As String = Unique("MOD2 SUPP"), item As String = Unique("MOD2 CASTING"), employee As String = Unique("MOD2 EMP")
        Dim sid As String = NewSupplier(supplier)
        Table("update Suppliers set Manufacturer='1' where ID=@p0; insert into Setup_Prod_Description (Description, Barcode, Gems_Inventory, Finished_Goods, Out_As_Piece) values (@p1, '', '0', '0', '0'); insert into Setup_Employee (Employee, Delete_Flag) values (@p2, '0')", sid, item, employee)
        Dim kept As String() = {Forms.Frm_Main.Default_Production_Module, Forms.Frm_Main.Prod_Module2_Convert_995}
        Using d As New Dialogs
            Forms.Frm_Main.Default_Production_Module = "Module2"
            Forms.Frm_Main.Prod_Module2_Convert_995 = "1"
            Try
                Raise(Forms.Frm_Main, "B_Production_Orders_Click_1")
                Dialogs.Pump()
                Dim m2 As Frm_Operations_Production_Module2 = Forms.Frm_Operations_Production_Module2
                m2.T_Employee_Filter.Text = supplier
                m2.DG_Employees.Rows(0).Selected = True
                NoErrors(Sub() Raise(m2, "DG_Employees_CellContentClick", New DataGridViewCellEventArgs(0, 0)))
                Choose(m2.CB_Employee, employee)
                For Each move As Button In {m2.B_IN, m2.B_OUT}
                    m2.CB_Description.Text = item
                    Choose(m2.CB_Stock_Type, If(move Is m2.B_IN, "18K", "22K"))
                    m2.T_Weight.Text = If(move Is m2.B_IN, "10.00", "9.80")
                    NoErrors(Sub() Click(move))
                Next
                Assert.Equal(2, m2.DG_Employee_Details.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                Assert.Equal({"10.00", "9.80", "0.20"}, {m2.T_Total_In.Text, m2.T_Total_Out.Text, m2.T_Total_Diff.Text})
                Dim statement As DataTable = Table("select Reference, Debit_Grams, Credit_Grams from Supplier_Statement where S_ID=@p0 order by ID", sid)
                Assert.Equal({"PRODUCTION IN", "PRODUCTION OUT"}, statement.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
                Assert.Equal({7.54D, 9.03D}, {Math.Round(CDec(statement.Rows(0)(1)), 2), Math.Round(CDec(statement.Rows(1)(2)), 2)})
                Assert.Equal(1.49D, Math.Round(CDec(Scalar("select Account_Balance_Gold from Suppliers where ID=@p0", sid)), 2))
                m2.Close()
                Raise(Forms.Frm_Main, "ProductionReportToolStripMenuItem_Click")
                Dialogs.Pump()
                Dim report As Frm_Reports_Production_Module2 = Forms.Frm_Reports_Production_Module2
                Choose(report.CB_Employee, employee)
                NoErrors(Sub() Click(report.Button1))
                Assert.Equal({supplier, supplier}, report.DG_Employee_Details.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("Name").Value.ToString))
                Assert.Equal("0.20", report.T_Total_Diff.Text)
                Click(report.Button3)
                Assert.Equal("0.20", report.DG_Employee_Details.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso r.Cells("Name").Value.ToString = supplier).Cells("Total Diff").FormattedValue.ToString)
                report.Close()
            Finally
                Forms.Frm_Main.Default_Production_Module = kept(0)
                Forms.Frm_Main.Prod_Module2_Convert_995 = kept(1)
            End Try
            Assert.Empty(d.Shown)
        End Using
    End Sub

    ''' <summary>
    ''' Rule: Reports > Production Module2's LOAD GROUPING keeps to the EMPLOYEE picked, as the list does: a supplier's
    ''' 10 g in by one employee and 4 g out by another show a Total Diff of 10.00 for the first (it showed 6.00, both).
    ''' </summary>
    <Fact>
    Public Sub Production_module2_grouping_keeps_to_the_picked_employee()
        Login()
        Dim supplier As String = Unique("MOD2G SUPP"), employee As String = Unique("MOD2G EMP"), other As String = Unique("MOD2G EMP"), item As String = Unique("MOD2G CASTING")
        Dim sid As String = NewSupplier(supplier)
        For Each move As Object() In {New Object() {10, 0, employee}, New Object() {0, 4, other}}
            Table("insert into Setup_Employee (Employee, Delete_Flag) values (@p2, '0'); insert into Production_Transactions (S_ID, Entry_Date, Description, [In], Out, Delete_Flag, Employee) values (@p0, @p1, @p5, @p3, @p4, '0', @p2)", sid, Now, move(2), move(0), move(1), item)
        Next
        Dim kept As String = Forms.Frm_Main.Default_Production_Module
        Using d As New Dialogs
            Forms.Frm_Main.Default_Production_Module = "Module2"
            Try
                Raise(Forms.Frm_Main, "ProductionReportToolStripMenuItem_Click")
                Dialogs.Pump()
                Dim report As Frm_Reports_Production_Module2 = Forms.Frm_Reports_Production_Module2
                Choose(report.CB_Employee, employee)
                report.T_NAME.Text = supplier
                NoErrors(Sub() Click(report.Button3))
                Assert.Equal("10.00", report.DG_Employee_Details.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow).Cells("Total Diff").FormattedValue.ToString)
                report.Close()
            Finally
                Forms.Frm_Main.Default_Production_Module = kept
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Rule: Production Module2's TRANSFER of 5 g of 24K (no conversion) from one manufacturer to another takes the
    ''' grams off the first, whose statement row debits them, and adds them to the second, whose row credits them
    ''' (the first rose to 5 and the second fell to -5).
    ''' </summary>
    <Fact>
    Public Sub Production_module2_transfer_moves_the_grams_from_the_first_manufacturer_to_the_second()
        Login()
        Dim fromName As String = Unique("MOD2T FROM"), toName As String = Unique("MOD2T TO")
        Dim source As String = NewSupplier(fromName), target As String = NewSupplier(toName)
        Table("update Suppliers set Manufacturer='1' where ID in (@p0, @p1)", source, target)
        Dim kept As String() = {Forms.Frm_Main.Default_Production_Module, Forms.Frm_Main.Prod_Module2_Convert_995}
        Using d As New Dialogs
            Forms.Frm_Main.Default_Production_Module = "Module2"
            Forms.Frm_Main.Prod_Module2_Convert_995 = "0"
            Try
                Raise(Forms.Frm_Main, "B_Production_Orders_Click_1")
                Dialogs.Pump()
                Dim m2 As Frm_Operations_Production_Module2 = Forms.Frm_Operations_Production_Module2
                m2.CB_FROM_SUPPLIER.SelectedIndex = m2.CB_FROM_SUPPLIER.FindStringExact(fromName)
                m2.CB_TO_SUPPPLIER.SelectedIndex = m2.CB_TO_SUPPPLIER.FindStringExact(toName)
                Choose(m2.CB_Transfer_Type, "24K")
                m2.T_Transfer_Gold.Text = "5"
                NoErrors(Sub() Click(m2.B_Transfer))
                m2.Close()
            Finally
                Forms.Frm_Main.Default_Production_Module = kept(0)
                Forms.Frm_Main.Prod_Module2_Convert_995 = kept(1)
            End Try
            Assert.Empty(d.Shown)
        End Using
        Dim grams As Func(Of String, Decimal) = Function(sid) CDec(Scalar("select Account_Balance_Gold from Suppliers where ID=@p0", sid))
        Assert.Equal({-5D, 5D}, {grams(source), grams(target)})
        Assert.Equal(5D, CDec(Scalar("select Debit_Grams from Supplier_Statement where S_ID=@p0 and Reference='Transfer From'", source)))
        Assert.Equal(5D, CDec(Scalar("select Credit_Grams from Supplier_Statement where S_ID=@p0 and Reference like 'Transfer To%'", target)))
    End Sub

    ''' <summary>
    ''' Dashboard (Production Order > Dashboard): a manufacturer found by name takes 10 g of 18K in and gives 9 g out;
    ''' both lines are listed with the totals in and out and the total per description.
    ''' </summary>
    <Fact>
    Public Sub production_dashboard_lists_a_manufacturers_gold_in_and_out()
        Login()
        Dim supplier As String = Unique("DASH SUPP"), item As String = Unique("DASH GOLD")
        NewSupplier(supplier)
        Table("insert into Setup_Prod_Description (Description, Barcode, Gems_Inventory, Finished_Goods, Out_As_Piece) values (@p0, '', '0', '0', '0')", item)
        Using d As New Dialogs
            Raise(Forms.Frm_Main, "B_Production_Orders_Click_1")
            Dialogs.Pump()
            Dim po As Frm_Operations_Production_Order = Forms.Frm_Operations_Production_Order
            Click(po.Button2)
            Dim dash As Frm_Operations_Production_Dashboard = Forms.Frm_Operations_Production_Dashboard
            dash.T_Employee_Filter.Text = supplier
            dash.DG_Employees.Rows(0).Selected = True
            NoErrors(Sub() Raise(dash, "DG_EMPLOYEES_CellContentClick", New DataGridViewCellEventArgs(0, 0)))
            For Each move As Button In {dash.B_IN, dash.B_OUT}
                dash.CB_Description.Text = item
                Choose(dash.CB_Stock_Type, "18K")
                dash.T_Gold_Amount.Text = If(move Is dash.B_IN, "10", "9")
                NoErrors(Sub() Click(move))
            Next
            Assert.Equal(2, dash.DG_Employee_Details.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            Assert.Equal({"10.00", "8.99"}, {dash.T_Total_In.Text, dash.T_Total_Out.Text})
            Assert.Equal(item, dash.DG_Details_Description.Rows(0).Cells("Description").Value.ToString)
            Assert.Empty(d.Shown)
            dash.Close()
            po.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Rule: the Dashboard's PRINT of a manufacturer's line, with the karat box on Silver (a karat the slip does not
    ''' scale), opens the slip on the line's stored values (its load threw on a query never set).
    ''' </summary>
    <Fact>
    Public Sub production_dashboard_prints_a_line_with_the_karat_box_on_silver()
        Login()
        Dim supplier As String = Unique("DASHP SUPP"), item As String = Unique("DASHP GOLD")
        NewSupplier(supplier)
        Table("insert into Setup_Prod_Description (Description, Barcode, Gems_Inventory, Finished_Goods, Out_As_Piece) values (@p0, '', '0', '0', '0')", item)
        Using d As New Dialogs
            Raise(Forms.Frm_Main, "B_Production_Orders_Click_1")
            Dialogs.Pump()
            Dim po As Frm_Operations_Production_Order = Forms.Frm_Operations_Production_Order
            Click(po.Button2)
            Dim dash As Frm_Operations_Production_Dashboard = Forms.Frm_Operations_Production_Dashboard
            dash.T_Employee_Filter.Text = supplier
            dash.DG_Employees.Rows(0).Selected = True
            NoErrors(Sub() Raise(dash, "DG_EMPLOYEES_CellContentClick", New DataGridViewCellEventArgs(0, 0)))
            dash.CB_Description.Text = item
            Choose(dash.CB_Stock_Type, "18K")
            dash.T_Gold_Amount.Text = "10"
            NoErrors(Sub() Click(dash.B_IN))
            dash.DG_Employee_Details.Rows(0).Selected = True
            Raise(dash, "DG_Employee_Details_CellContentClick", New DataGridViewCellEventArgs(1, 0))
            Choose(dash.CB_S_Stock_Type, "Silver")
            NoErrors(Sub() Click(dash.B_Print))
            Dim slip As Frm_Print_Prod_Transactions = Application.OpenForms.OfType(Of Frm_Print_Prod_Transactions).Single()
            Assert.True(Shows(slip.CrystalReportViewer1, item))
            slip.Close()
            Assert.Empty(d.Shown)
            dash.Close()
            po.Close()
        End Using
    End Sub

    ''' <summary>
    ''' A gold item is added in Manufacturing Setup (gold ticked, so no carats). Operations > Manufacturing Orders:
    ''' a new order is started (its page shows); the item is given to a worker on the giving form (line added, slip saved
    ''' and shown); BACK shows the list again, where the order, found again by Search, opens on its page and lists the
    ''' giving under the worker. Employee Work Logging saves an employee's weighed work with its picture and lists it for
    ''' today.
    ''' </summary>
    <Fact>
    Public Sub manufacturing_order_giving_and_work_logging()
        Login()
        Dim worker As String = Unique("WORKER"), item As String = Unique("GOLD WIRE"), employee As String = Unique("EMP")
        Table("insert into Setup_Workers (Worker, Delete_Flag) values (@p0, '0'); insert into Setup_Employee (Employee, Delete_Flag) values (@p1, '0')", worker, employee)
        Dim description As String = Unique("BANGLE ORDER")
        Using d As New Dialogs
            Dim setup As New Frm_Manufacturing_Setup
            Assert.Empty(OpenForm(setup))
            setup.T_Description.Text = item
            setup.T_Group_Name.Text = "WIRE"
            setup.T_Weight.Text = "1"
            Click(setup.B_Add)
            setup.Close()
            Assert.Equal({"Entry successfully Saved"}, d.Shown.ToArray())
            d.Shown.Clear()
            Dim mo As New Frm_Operations_Manufacturing
            Assert.Empty(OpenForm(mo))
            Click(mo.B_New)
            Assert.True(mo.TP_Details.Visible)
            mo.T_Description.Text = description
            mo.T_QTY.Text = "2"
            Click(mo.B_Start_Order)
            Dim moId As String = Scalar("select ID from Manufacturing where Description=@p0 and Status='Pending'", description).ToString
            mo.CB_Worker_Details.Text = worker
            mo.RB_Giving.Checked = True
            Click(mo.B_Open_Form)
            Dim giving As Frm_Operations_Manufacturing_Giving = Forms.Frm_Operations_Manufacturing_Giving
            Dialogs.Pump()
            giving.RB_Giving_Items.Checked = True
            giving.CB_Description.Text = item
            giving.RB_Other_Item.Checked = True
            giving.T_Qty.Text = "1"
            giving.T_Weight.Text = "12.5"
            giving.T_Derived_Weight_18K.Text = "12.5"
            Click(giving.B_Add)
            Assert.Equal(12.5D, CDec(Scalar("select Weight from Manufacturing_Giving_Details where MO_ID=@p0 and Description=@p1", moId, item)))
            Click(giving.B_Save_Print)
            Application.OpenForms.Cast(Of Form).Single(Function(f) f.Name = "Frm_Print_Manufacturing_Giving_Slip").Close()
            Click(mo.Button1)
            Assert.True(mo.DG_Products.Visible)
            Click(mo.B_Search)
            Dim row As DataGridViewRow = mo.DG_Products.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso r.Cells("Description").Value.ToString = description)
            row.Selected = True
            Raise(mo, "DG_Products_CellContentClick", New DataGridViewCellEventArgs(1, row.Index))
            Assert.True(mo.TP_Details.Visible)
            Assert.Equal(worker, mo.DG_Product_Details.Rows(0).Cells("worker").Value.ToString)
            Assert.Equal("Giving", mo.DG_Product_Details.Rows(0).Cells("Type").Value.ToString)
            mo.Close()

            Dim log As New Frm_Operations_Employee_Work_Logging
            Dim errs As List(Of String) = OpenForm(log)
            Assert.True(errs.Count = 0, String.Join(vbLf, errs))
            log.CB_Employee.Text = employee
            log.T_Weight.Text = "3.75"
            log.T_Remarks.Text = description
            log.PB_Image.BackgroundImage = New Drawing.Bitmap(40, 30)
            Click(log.B_Add)
            Assert.Equal(3.75D, CDec(Scalar("select Weight from Employee_Work_Logging where Employee=@p0", employee)))
            Assert.Contains(log.DG.Rows.Cast(Of DataGridViewRow), Function(r) Not r.IsNewRow AndAlso r.Cells("Remarks").Value.ToString = description)
            log.Close()
            ' [MANUFACTURING ORDER] lists a client's pending manufacturing order with its picture column.
            ' Its search by the client's name opens the one order found, with its client and job.
            Dim client As String = Unique("MO CLIENT")
            Dim cid As String = NewClient(client, "0")
            Table("insert into product (Client_ID, Ref_Number, Description, Status, Type, Delete_Flag, Warehouse, Entry_Date) values (@p0, 'MO', @p1, 'Pending', 'Manufacturing Order', '0', 'MAIN', @p2)", cid, description, Now)
            NoErrors(Sub() Raise(Forms.Frm_Main, "Button3_Click_2"))
            Dim orders As Frm_Operations_Orders = Forms.Frm_Operations_Orders
            Assert.Contains(orders.DG_Products.Rows.Cast(Of DataGridViewRow), Function(r) Not r.IsNewRow AndAlso r.Cells("Description").Value.ToString = description)
            orders.T_Name_Mobile.Text = client
            NoErrors(Sub() Click(orders.B_Search_Remodel))
            Assert.True(orders.TP_Details.Visible)
            Assert.Equal(client, orders.T_Client_Name.Text)
            Assert.Equal(description, orders.T_Description_Job.Text)
            ' A gems line added with its Carat box left empty (three stones counted) is stored and listed.
            orders.T_Carat.Text = ""
            orders.CB_Stone_Name.Text = "Ruby"
            orders.T_Stones_Count.Text = "3"
            orders.T_Cost_Price_Stones.Text = "40"
            NoErrors(Sub() Click(orders.B_Add))
            Dim pid As Object = Scalar("select ID from product where Client_ID=@p0", cid)
            Assert.Equal("3", Scalar("select Stones from Manufacturing_Details where RM_ID=@p0 and Type='Gems'", pid).ToString)
            Assert.Equal(1, orders.DG_Gems.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            orders.Close()
            Assert.Empty(d.Shown)
        End Using
    End Sub

    ''' <summary>Rule: a manufacturing order's only line (a gems line of cost 40) deleted leaves its totals at 0 (they kept 40).</summary>
    <Fact>
    Public Sub manufacturing_order_totals_are_zero_after_its_only_line_is_deleted()
        Login()
        Dim client As String = Unique("MO2 CLIENT")
        Table("insert into product (Client_ID, Ref_Number, Description, Status, Type, Delete_Flag, Warehouse, Entry_Date) values (@p0, 'MO', @p1, 'Pending', 'Manufacturing Order', '0', 'MAIN', @p2)", NewClient(client, "0"), Unique("RING ORDER"), Now)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            NoErrors(Sub() Raise(Forms.Frm_Main, "Button3_Click_2"))
            Dim orders As Frm_Operations_Orders = Forms.Frm_Operations_Orders
            orders.T_Name_Mobile.Text = client
            NoErrors(Sub() Click(orders.B_Search_Remodel))
            orders.T_Carat.Text = "1"
            orders.T_Cost_Price_Stones.Text = "40"
            orders.T_Selling_Price_Stones.Text = "60"
            NoErrors(Sub() Click(orders.B_Add))
            Assert.Equal(40D, CDec(orders.T_Total_Cost_Price.Text))
            orders.DG_Gems.Rows(0).Selected = True
            NoErrors(Sub() Click(orders.B_Delete_Gems))
            Assert.Equal({"0", "0"}, {orders.T_Total_Cost_Price.Text, orders.T_Total_Selling_Price.Text})
            orders.Close()
        End Using
    End Sub

    ''' <summary>
    ''' A started manufacturing order can't be started again (Start Order stayed, a second click stored a second
    ''' order), and a stone is given without a stock type, its weight as its derived weight ('Derived Weight is mandatory').
    ''' </summary>
    <Fact>
    Public Sub manufacturing_order_started_once_and_a_stone_given_without_stock_type()
        Login()
        Dim worker As String = Unique("WORKER"), item As String = Unique("RUBY")
        Table("insert into Setup_Workers (Worker, Delete_Flag) values (@p0, '0'); insert into Setup_Manufacturing_Items (Description, Type, Weight, Delete_Flag) values (@p1, 'Precious Stones', 0.5, '0')", worker, item)
        Using d As New Dialogs
            Dim mo As New Frm_Operations_Manufacturing
            Assert.Empty(OpenForm(mo))
            Click(mo.B_New)
            mo.T_Description.Text = Unique("RING ORDER")
            Click(mo.B_Start_Order)
            Assert.False(mo.B_Start_Order.Visible)
            mo.CB_Worker_Details.Text = worker
            mo.RB_Giving.Checked = True
            Click(mo.B_Open_Form)
            Dim giving As Frm_Operations_Manufacturing_Giving = Forms.Frm_Operations_Manufacturing_Giving
            Dialogs.Pump()
            giving.RB_Stones.Checked = True
            giving.CB_Stock_Type.Text = ""
            giving.CB_Description.Text = item
            giving.T_Qty.Text = "2"
            giving.T_Weight.Text = "1"
            Click(giving.B_Add)
            Assert.Empty(d.Shown)
            Assert.Equal(1D, CDec(Scalar("select Derived_Weight from Manufacturing_Giving_Details where Description=@p0", item)))
            giving.Close()
            mo.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Operations > Appraisal / Valuation: an appraisal for a client is created with two stone lines; Save and Print
    ''' stores it (valuation line on the client's statement), fills the certificate and shows it in the viewer, and
    ''' the certificate exports to a PDF holding the appraisal; Send by Email mails it to the appraisal's client, named by
    ''' the appraisal's number (the recipient was the sales order's client, none here, and the files were named "Cert_"),
    ''' in the dynamic layout and, printed again with the Admin Portal's Dynamic Print Layouts off, in the fixed one.
    ''' </summary>
    <Fact>
    Public Sub appraisal_saved_and_certificate_printed()
        Login()
        Dim client As String = Unique("APPR CLIENT")
        Dim cid As String = NewClient(client, "0")
        Dim address As String = Guid.NewGuid().ToString("N").Substring(0, 10) & "@client.example"
        Table("update Clients set Email=@p1 where ID=@p0", cid, address)
        Dim details As String = Unique("18K RING")
        Using d As New Dialogs
            Dim ap As Frm_Operations_Appraisal = Forms.Frm_Operations_Appraisal
            Assert.Empty(OpenForm(ap))
            Click(ap.BP_Load_Client)
            PickInLookUp(client)
            ap.T_Appraisal_Details.Text = details
            ap.T_PRICE.Text = "1500"
            ap.T_Weight_Gold.Text = "4.2"
            Click(ap.B_Create_Appraisal)
            Dim aid As String = Scalar("select ID from Appraisal_Main where C_ID=@p0", cid).ToString
            Assert.Equal(1500D, CDec(Scalar("select Price from Appraisal_Main where ID=@p0", aid)))
            ap.T_Carat.Text = "0.5"
            ap.CB_Stone_Name.Text = "Diamond"
            ap.T_Stones_Count.Text = "1"
            Click(ap.B_Add)
            Assert.Equal(1, CInt(Scalar("select count(*) from Appraisal_Details where A_ID=@p0", aid)))
            ' A second stone is listed beside the first, and picking the first line shows it.
            ap.T_Carat.Text = "0.25"
            ap.CB_Stone_Name.Text = "Ruby"
            ap.T_Stones_Count.Text = "2"
            Click(ap.B_Add)
            Assert.Equal(2, ap.DG.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            ap.DG.ClearSelection()
            ap.DG.Rows(0).Selected = True
            Raise(ap, "DG_CellContentClick", New DataGridViewCellEventArgs(0, 0))
            Assert.Equal("Diamond", ap.CB_Stone_Name.Text)
            Click(ap.B_Save_Print)
            Assert.Equal("Valuation", Scalar("select Reference from Client_Statement where C_ID=@p0", cid).ToString)
            Assert.Empty(d.Shown)
            Dim cert As Frm_Print_Certificate_Dynamic = Application.OpenForms.OfType(Of Frm_Print_Certificate_Dynamic).Single()
            Assert.True(Shows(cert.CrystalReportViewer1, details))
            Dim dir As String = Path.Combine(Path.GetTempPath(), "d3-cert-" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
            Forms.Frm_Main.Invoice_Directory = dir
            cert.Export_Invoice()
            Assert.Contains(details, File.ReadAllText(Directory.GetFiles(dir, "Cert" & aid & "_*.pdf").Single()))
            Click(cert.B_Email)
            Assert.Equal({"Mail Sent"}, d.Shown)
            Assert.Equal(1, CInt(Scalar("select count(*) from Email_Logging where Email_To=@p0", address)))
            cert.Close()
            Dim layouts As String = Forms.Frm_Main.Dynamic_Print_Layouts
            Forms.Frm_Main.Dynamic_Print_Layouts = "0"
            Try
                Click(ap.B_Save_Print)
            Finally
                Forms.Frm_Main.Dynamic_Print_Layouts = layouts
            End Try
            Dim fixedCert As Frm_Print_Certificate = Application.OpenForms.OfType(Of Frm_Print_Certificate).Single()
            Forms.Frm_Main.Invoice_Directory = dir & "fixed" & Path.DirectorySeparatorChar
            Click(fixedCert.B_Email)
            Assert.Single(Directory.GetFiles(Forms.Frm_Main.Invoice_Directory, "Cert" & aid & "_*.pdf"))
            Assert.Equal({"Mail Sent", "Mail Sent"}, d.Shown)
            Assert.Equal(2, CInt(Scalar("select count(*) from Email_Logging where Email_To=@p0", address)))
            fixedCert.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Rule: Save and Print of a created appraisal whose details were emptied is refused (details are mandatory), and
    ''' no certificate is shown (it was printed, though nothing was saved).
    ''' </summary>
    <Fact>
    Public Sub appraisal_without_details_is_not_printed()
        Login()
        Dim client As String = Unique("APPR2 CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs
            Dim ap As Frm_Operations_Appraisal = Forms.Frm_Operations_Appraisal
            Assert.Empty(OpenForm(ap))
            Click(ap.BP_Load_Client)
            PickInLookUp(client)
            ap.T_Appraisal_Details.Text = Unique("18K RING")
            Click(ap.B_Create_Appraisal)
            Assert.True(ap.B_Save_Print.Enabled)
            ap.T_Appraisal_Details.Text = ""
            Click(ap.B_Save_Print)
            Assert.Equal({"Appraisal Details is mandatory"}, d.Shown)
            Assert.Empty(Application.OpenForms.OfType(Of Frm_Print_Certificate_Dynamic))
            ap.Close()
        End Using
    End Sub

    ''' <summary>
    ''' [GOLD PURCHASE]: 10 g of 18K bought from a client (line added, purchase saved): the purchase and its line
    ''' are stored, the client's account is credited the total on a statement line, and the safe's 18K gold rises by
    ''' the weight (new Funds row, fund statement line); Gold Fixing lists it as pending and fixes its ounce price.
    ''' </summary>
    <Fact>
    Public Sub gold_purchase_saved_and_balances_moved()
        Login()
        Dim client As String = Unique("GP CLIENT")
        Dim cid As String = NewClient(client, "0")
        Dim safe18 As Decimal = CDec(Scalar("select top 1 Safe_Gold_18K from Funds order by ID desc"))
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim bg As Frm_Operations_Buy_Gold = BuyGoldLine(client, "broken chain", "10")
            Assert.Equal(10D, CDec(Scalar("select Weight from Gold_Purchase_Details where C_ID=@p0", cid)))
            Dim total As Decimal = CDec(bg.T_Total_Buying_Price.Text)
            Assert.True(total > 0)
            Click(bg.B_Saveandclose)
            Dim gp As Object = Scalar("select ID from Gold_Purchase where C_ID=@p0", cid)
            Assert.Equal(CDec(gp), CDec(Scalar("select GP_ID from Gold_Purchase_Details where C_ID=@p0", cid)))
            Assert.Equal(-total, CDec(Scalar("select Account_Balance from Clients where ID=@p0", cid)))
            Assert.Equal(total, CDec(Scalar("select Credit from Client_Statement where C_ID=@p0", cid)))
            Assert.Equal(safe18 + 10D, CDec(Scalar("select top 1 Safe_Gold_18K from Funds order by ID desc")))
            Assert.Equal(10D, CDec(Scalar("select Debit from Fund_Statement where Action='Gold Purchase' and Notes=@p0", gp.ToString)))
            Assert.False(bg.Visible)
            Assert.Empty(d.Shown)
            ' Gold Fixing lists the purchase among the pending ones (loaded twice, as a user reloads); the fixed ounce price is
            ' stored on its line, which then leaves the pending list.
            Raise(Forms.Frm_Main, "GoldFixingToolStripMenuItem_Click")
            Dim gf As Frm_Operations_Gold_Fixing = Forms.Frm_Operations_Gold_Fixing
            Dialogs.Pump()
            gf.CB_Pending_Items.Checked = True
            gf.CB_ALL_DATES.Checked = True
            Click(gf.B_Load)
            Click(gf.B_Load)
            Dim pending As Func(Of Boolean) = Function() gf.DG_Gold_Purchases.Rows.Cast(Of DataGridViewRow).Any(Function(r) Not r.IsNewRow AndAlso r.Cells("Name").Value.ToString = client)
            Assert.True(pending())
            gf.T_Fixed_Ounce.Text = "2000"
            Click(gf.Button1)
            Assert.Equal(2000D, CDec(Scalar("select Fixed_Ounce_Price from Gold_Purchase_Details where C_ID=@p0", cid)))
            Assert.False(pending())
            gf.Close()
        End Using
    End Sub

    ''' <summary>The gold purchase slip for a time with no purchase on this counter (a reprint of another counter's) opens its preview with empty totals.</summary>
    <Fact>
    Public Sub gold_purchase_slip_without_lines_on_this_counter_opens()
        Login()
        Dim slip As Frm_Print_Gold_Purchase = Forms.Frm_Print_Gold_Purchase
        slip.Entry_Date = Now.AddYears(-20).ToString
        NoErrors(Sub() slip.Show())
        Assert.NotNull(slip.CrystalReportViewer1.ReportSource)
        slip.Close()
    End Sub

    ''' <summary>
    ''' Rules: an order can't be created without a client (nothing stored); a service picked on the repairs services
    ''' menu (double-click on TYPE OF SERVICE) fills the line with its price and shows its supplier on the line, not in
    ''' the order list's supplier filter; an order with a pending line can't be saved Finished (refused, status stays
    ''' Pending) and the list shows again; it is found by the client's name with pictures in the database and opens on
    ''' its page.
    ''' </summary>
    <Fact>
    Public Sub repair_order_refuses_no_client_and_finishing_with_a_pending_line()
        Login()
        Dim client As String = Unique("RO2 CLIENT"), supplier As String = Unique("RO2 SUPP")
        Dim cid As String = NewClient(client, "0")
        Dim sid As String = NewSupplier(supplier), service As String = Unique("CLEAN")
        Dim did As Object = Scalar("insert into Setup_Description_Repairs (S_ID, Description, Cost_Price, Selling_Price, Delete_Flag) values (@p0, @p1, 4, 12, '0'); select scope_identity()", sid, service)
        Table("update da_fast_sales_Repairs set C1=@p0, C2=@p0, C3=@p0, C4=@p0, C5=@p0, C6=@p0 where Type='1' and Row=1", did)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim ro As Frm_Operations_Repair_Order = Forms.Frm_Operations_Repair_Order
            ro.Show()
            Dialogs.Pump()
            Click(ro.B_New)
            Dim ref As String = ro.T_Ref_Number.Text
            Choose(ro.CB_Category, "Repair Order")
            ro.CB_Warehouse.Text = "MAIN"
            Click(ro.B_Create_Product)
            Assert.Equal(0, CInt(Scalar("select count(*) from Product where Ref_Number=@p0", ref)))
            Click(ro.BP_Load_Client)
            PickInLookUp(client)
            Click(ro.B_Create_Product)
            Dim pid As String = Scalar("select ID from Product where Client_Id=@p0", cid).ToString
            Raise(ro, "Label17_DoubleClick")
            Dim menu As Frm_Repairs_Services = Application.OpenForms.OfType(Of Frm_Repairs_Services).Single()
            menu.DG_Menu.CurrentCell = menu.DG_Menu(0, 0)
            Raise(menu, "DG_FAST_HEADER_CellClick1", New DataGridViewCellEventArgs(0, 0))
            menu.DG.CurrentCell = menu.DG(0, 0)
            Raise(menu, "DG1_CellClick", New DataGridViewCellEventArgs(0, 0))
            Assert.Equal({service, "12.00", supplier, ""}, {ro.CB_Type_Of_Service.Text, ro.T_Item_Selling_Price_USD.Text, ro.T_Supplier_Name.Text, ro.CB_Supplier.Text})
            ro.CB_Product.Text = "Chain"
            ro.T_Description.Text = "clean"
            Click(ro.Button4)
            Assert.Equal(sid, Scalar("select S_ID from Product_Details where P_ID=@p0 and Type_Service=@p1", pid, service).ToString)
            ro.T_Cost_Price_Labor.Text = "5"
            Choose(ro.CB_Product_Status, "Finished")
            Click(ro.B_Save_Close)
            Assert.True(ro.TP_Summary.Visible)
            Assert.Equal("Pending", Scalar("select Status from Product where ID=@p0", pid).ToString)
            ' With pictures kept in the database (Images_Location DB), the search by the client's name lists the order.
            ro.T_Name_Mobile.Text = client
            PicturesInDatabase(Sub() Click(ro.Button5))
            Assert.True(ro.TP_Details.Visible)
            Assert.Equal(pid, ro.DG_Products.Rows(0).Cells("ID").Value.ToString)
            Assert.Equal({"Client is mandatory", "Need to finish all pending order details before."}, d.Shown)
            ro.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' Instalments: cash taken on an order (opened by a search on its client) opens the receipt voucher. With no exchange
    ''' rate set the voucher cannot save itself: closed unsaved it leaves the order's paid amount as it was; saved there by
    ''' the user, or saving itself once the rates are back, it raises the paid amount, and the balance shown is the client's
    ''' after the receipt.
    ''' </summary>
    <Fact>
    Public Sub instalment_cash_is_counted_only_once_its_receipt_is_saved()
        Login()
        Dim client As String = Unique("INSTALMENT CLIENT")
        Dim cid As String = NewClient(client, "100")
        Dim iid As Object = Scalar("insert into Instalments (Entry_Date, Ref, Ref_Number, C_ID, Product, Description, Amount, Paid_Amount, Status, Delete_Flag, Delivery_Status) values (@p0, 1, 'IO1', @p1, 'RING', 'ring', 300, 0, 'Pending', '0', 'Pending'); select scope_identity()", Now, cid)
        Dim paid As Func(Of Decimal) = Function() CDec(Scalar("select Paid_Amount from Instalments where ID=@p0", iid))
        Dim main As Frm_Main = Forms.Frm_Main
        Dim rates = (main.LBP_RATE_SELL, main.LBP_RATE_Buy)
        ' What the user does in the voucher once it shows, after its two messages that the rate is missing.
        Dim inVoucher As Action(Of Frm_Accounts_Client_Receipt_Voucher) = Nothing
        Using d As New Dialogs With {.Answer = DialogResult.Yes}, user As New Timer With {.Interval = 300, .Enabled = True}
            AddHandler user.Tick,
                Sub()
                    Dim rv As Frm_Accounts_Client_Receipt_Voucher = Application.OpenForms.OfType(Of Frm_Accounts_Client_Receipt_Voucher).FirstOrDefault(Function(f) f.Visible)
                    If rv Is Nothing OrElse inVoucher Is Nothing OrElse d.Shown.Where(Function(m) m = "Exchange rate is mandatory").Count < 2 OrElse Application.OpenForms.Cast(Of Form).Any(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible) Then Return
                    Dim act As Action(Of Frm_Accounts_Client_Receipt_Voucher) = inVoucher
                    inVoucher = Nothing
                    act(rv)
                End Sub
            ' As the client look-up opens the page.
            Dim io As Frm_Operations_Instalment_Orders = Forms.Frm_Operations_Instalment_Orders
            io.C_ID = cid
            io.T_Client_Name.Text = client
            Assert.Empty(OpenForm(io))
            io.T_Name_Mobile.Text = client
            Click(io.Button5)
            main.LBP_RATE_SELL = ""
            main.LBP_RATE_Buy = ""
            Try
                inVoucher = Sub(rv) rv.Close()
                d.Shown.Clear()
                io.T_Cash.Text = "40"
                Click(io.B_Cash)
                Dialogs.Pump(800)
                Assert.Equal({"Are you sure you want to Cash the Amount ?", "Exchange rate is mandatory", "Exchange rate is mandatory"}, d.Shown)
                Assert.Equal(0D, paid())
                inVoucher = Sub(rv)
                                rv.T_Exchange_Rate.Text = "1"
                                rv.B_Saveandprint_Click(Nothing, Nothing)
                            End Sub
                d.Shown.Clear()
                io.T_Cash.Text = "40"
                Click(io.B_Cash)
                Dialogs.Pump(800)
            Finally
                main.LBP_RATE_SELL = rates.Item1
                main.LBP_RATE_Buy = rates.Item2
            End Try
            Assert.Equal(40D, paid())
            Assert.Equal(60D, CDec(io.L_Account_Balance.Text.Replace("Account Balance : $", "")))
            io.T_Cash.Text = "10"
            Click(io.B_Cash)
            Dialogs.Pump(800)
            Assert.Equal(50D, paid())
            Assert.Equal(50D, CDec(io.L_Account_Balance.Text.Replace("Account Balance : $", "")))
            Assert.Empty(Application.OpenForms.OfType(Of Frm_Accounts_Client_Receipt_Voucher))
            ClosePrints()
            io.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Remodels: [REMODELS] searched by a client's name opens the client's one pending remodel order on its page,
    ''' with its client and job description.
    ''' </summary>
    <Fact>
    Public Sub remodel_order_found_by_client_and_opened()
        Login()
        Dim client As String = Unique("REMODEL CLIENT"), job As String = Unique("RESET STONE")
        Table("insert into product (Client_ID, Ref_Number, Description, Qty, Status, Type, Delete_Flag, Warehouse, Entry_Date) values (@p0, 'RM', @p1, 1, 'Pending', 'Remodel Order', '0', 'MAIN', @p2)", NewClient(client, "0"), job, Now)
        Using d As New Dialogs
            NoErrors(Sub() Raise(Forms.Frm_Main, "B_Instalments_Click_1"))
            Dim rm As Frm_Operations_Remodel = Forms.Frm_Operations_Remodel
            rm.T_Name_Mobile.Text = client
            NoErrors(Sub() Click(rm.B_Search_Remodel))
            Assert.True(rm.TP_Details.Visible)
            Assert.Equal(client, rm.T_Client_Name.Text)
            Assert.Equal(job, rm.T_Description_Job.Text)
            Assert.Empty(d.Shown)
            rm.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Remodels: deleting the one line of a remodel order sets its totals back to 0.
    ''' </summary>
    <Fact>
    Public Sub remodel_totals_back_to_0_when_its_last_line_is_deleted()
        Login()
        Dim client As String = Unique("REMODEL3 CLIENT")
        Dim pid As Object = Scalar("insert into product (Client_ID, Ref_Number, Description, Qty, Status, Type, Delete_Flag, Warehouse, Entry_Date) values (@p0, 'RM', 'resize', 1, 'Pending', 'Remodel Order', '0', 'MAIN', @p1); select scope_identity()", NewClient(client, "0"), Now)
        Table("insert into Remodel_Details (RM_ID, Type, Stock_Type, Weight, Cost_Price, Selling_Price, Import_Flag, Delete_Flag) values (@p0, 'Row Material', 'Gold', 2, 40, 90, '0', '0')", pid)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Raise(Forms.Frm_Main, "B_Instalments_Click_1")
            Dim rm As Frm_Operations_Remodel = Forms.Frm_Operations_Remodel
            rm.T_Name_Mobile.Text = client
            Click(rm.B_Search_Remodel)
            Assert.Equal(90D, CDec(rm.T_Total_Selling_Price.Text))
            rm.DG_GOLD.Rows(0).Selected = True
            Raise(rm, "B_DELETE_ROW_Click")
            Assert.Equal({"0", "0"}, {rm.T_Total_Cost_Price.Text, rm.T_Total_Selling_Price.Text})
            Assert.DoesNotContain("Operation Failed.", d.Shown)
            rm.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Remodels: a stone taken from stock (0.5 ct of a 2 ct ruby parcel at 100 a carat) on a new remodel order fills
    ''' the order's gems line and is logged for the remodel; the line is stored as imported from its barcode, and deleted
    ''' it gives the carats back to stock.
    ''' </summary>
    <Fact>
    Public Sub remodel_stone_taken_from_stock_and_given_back()
        Login()
        Dim client As String = Unique("REMODEL2 CLIENT"), barcode As String = Unique("RG").Replace(" ", "")
        Dim cid As String = NewClient(client, "0")
        Table("insert into Stones_Inventory (Barcode, Carat, Stones_Qty, Purchase_Price_Carat, Certificate_Flag, NoStones_Flag, Stone_Type, Sell_Stone_Per_Piece, Parcel, Warehouse, Delete_Flag) " &
              "values (@p0, 2, 5, 100, '0', '0', 'Ruby', '0', '0', 'MAIN', '0')", barcode)
        Dim carats As Func(Of Decimal) = Function() CDec(Scalar("select Carat from Stones_Inventory where Barcode=@p0", barcode))
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Raise(Forms.Frm_Main, "B_Instalments_Click_1")
            Dim rm As Frm_Operations_Remodel = Forms.Frm_Operations_Remodel
            Click(rm.B_New_REMODEL)
            Click(rm.BP_Load_Client)
            PickInLookUp(client)
            rm.CB_Warehouse.Text = "MAIN"
            rm.T_Description_Job.Text = "reset the ruby"
            Click(rm.B_Create_Product)
            Click(rm.BP_Gems_Import)
            Dim import As Frm_Popup_Import_Stock = Forms.Frm_Popup_Import_Stock
            import.T_Barcode.Text = barcode
            import.T_Weight.Text = "0.5"
            import.T_QTY.Text = "1"
            Click(import.BP_Import_Item)
            Assert.Equal({"0.5", "Ruby", "50"}, {rm.T_Carat.Text, rm.CB_Stone_Name.Text, rm.T_Cost_Price_Stones.Text})
            Assert.Equal("Remodel - " & rm.T_Ref_Number.Text, Scalar("select Action from Gems_Audit_Log where Barcode=@p0", barcode).ToString)
            Assert.Equal(1.5D, carats())
            Click(rm.B_Add)
            Dim pid As Object = Scalar("select ID from Product where Client_Id=@p0", cid)
            Assert.Equal(barcode, Scalar("select Import_From from Remodel_Details where RM_ID=@p0 and Import_Flag='1'", pid).ToString)
            rm.DG_Gems.Rows(0).Selected = True
            Raise(rm, "DG_Gems_CellContentClick", New DataGridViewCellEventArgs(0, 0))
            Click(rm.B_Delete_Gems)
            Assert.Equal(2D, carats())
            Assert.DoesNotContain("Operation Failed.", d.Shown)
            rm.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Rules: finalising more than the pending quantity of a polish line is refused; finalising part of it bills
    ''' that part and leaves the rest pending; the rest typed in full then takes the line off the pending list.
    ''' </summary>
    <Fact>
    Public Sub polish_line_finalised_in_part_and_not_beyond_its_pending_quantity()
        Login()
        Dim client As String = Unique("POLISH2 CLIENT"), service As String = Unique("POLISH2")
        Dim cid As String = NewClient(client, "0")
        Using d As New Dialogs
            Dim po As Frm_Operations_Polish_New = PolishPendingLine(client, service, 7, "3")
            For Each qty As String In {"5", "2"}
                po.T_Item_Qty.Text = qty
                po.DG_Pending_Orders.Rows(0).Selected = True
                Raise(po, "DG_Pending_Orders_CellContentClick", New DataGridViewCellEventArgs(2, 0))
            Next
            Assert.Equal({"Entry successfully Saved", "Selected Qty is greater than Pending Qty "}, d.Shown)
            Dim pending As DataRow = Table("select Pending_Qty, Pending_Flag from Polish_Pending_Order where C_ID=@p0", cid).Rows(0)
            Assert.Equal(1D, CDec(pending("Pending_Qty")))
            Assert.Equal("1", pending("Pending_Flag").ToString.Trim)
            Assert.Equal(14D, CDec(Scalar("select Total_Price from Polish_Order_Details where C_ID=@p0", cid)))
            Assert.Equal("14", po.T_Total.Text)
            po.T_Item_Qty.Text = "1"
            po.DG_Pending_Orders.Rows(0).Selected = True
            Raise(po, "DG_Pending_Orders_CellContentClick", New DataGridViewCellEventArgs(2, 0))
            Assert.Equal("0", Scalar("select Pending_Flag from Polish_Pending_Order where C_ID=@p0", cid).ToString.Trim)
            Assert.Equal("21", po.T_Total.Text)
            po.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' Rules: a line needs a client, a silver line needs a barcode, and a purchase with no line is not saved;
    ''' nothing is stored and the client's balance stays.
    ''' </summary>
    <Fact>
    Public Sub gold_purchase_refuses_incomplete_lines_and_an_empty_purchase()
        Login()
        Dim client As String = Unique("GP2 CLIENT")
        Dim cid As String = NewClient(client, "25")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Raise(Forms.Frm_Main, "B_Gold_Purchase_Click_1")
            Dialogs.Pump()
            Dim bg As Frm_Operations_Buy_Gold = Forms.Frm_Operations_Buy_Gold
            Choose(bg.CB_Stock_Type, "18K")
            bg.T_Description.Text = "ring"
            bg.T_Weight.Text = "3"
            bg.T_Buying_Price_Main.Text = "60"
            Click(bg.B_Add)
            Click(bg.BP_utton2)
            PickInLookUp(client)
            Choose(bg.CB_Stock_Type, "Silver")
            bg.T_Barcode.Text = ""
            Click(bg.B_Add)
            Click(bg.B_Saveandclose)
            Assert.Equal({"Client Selection is mandatory", "Barcode is mandatory", "You can't save if no items were added"}, d.Shown)
            Assert.Equal(0, CInt(Scalar("select count(*) from Gold_Purchase_Details where C_ID=@p0", cid)))
            Assert.Equal(0, CInt(Scalar("select count(*) from Gold_Purchase where C_ID=@p0", cid)))
            Assert.Equal(25D, CDec(Scalar("select Account_Balance from Clients where ID=@p0", cid)))
            bg.Close()
            Dialogs.Pump()
        End Using
    End Sub

    ''' <summary>
    ''' Rule: a line bought onto a stock piece (its barcode) whose weight is the piece's own weight adds one piece to
    ''' the stock quantity, as a weight of two pieces adds two (the stock stayed when the weights were the same).
    ''' </summary>
    <Fact>
    Public Sub gold_purchase_of_one_stock_piece_adds_it_to_the_stock()
        Login()
        Dim client As String = Unique("GP4 CLIENT")
        NewClient(client, "0")
        Dim barcode As String = Unique("GPP")
        Table("insert into Inventory (Barcode, Description, Qty, G_Weight_Gold, G_Item_Type, G_Stock_Type, Warehouse, Inventory_Type, Delete_Flag) values (@p0, 'RING', 3, 2.5, 'Piece', '18K', 'MAIN', 'Purchase Order', '0')", barcode)
        Dim pieceWeight As String = Scalar("select G_Weight_Gold from Inventory where Barcode=@p0", barcode).ToString
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Raise(Forms.Frm_Main, "B_Gold_Purchase_Click_1")
            Dialogs.Pump()
            Dim bg As Frm_Operations_Buy_Gold = Forms.Frm_Operations_Buy_Gold
            Click(bg.BP_utton2)
            PickInLookUp(client)
            For Each weight As String In {pieceWeight, "5"}
                Choose(bg.CB_Stock_Type, "18K")
                bg.T_Description.Text = "ring"
                bg.T_Barcode.Text = barcode
                bg.T_Weight.Text = weight
                bg.T_Buying_Price_Main.Text = "60"
                Click(bg.B_Add)
            Next
            Assert.Empty(d.Shown)
            Assert.Equal(6D, CDec(Scalar("select Qty from Inventory where Barcode=@p0", barcode)))
            bg.Close()
            Dialogs.Pump()
        End Using
    End Sub

    ''' <summary>
    ''' With pictures kept in the database (Images_Location DB): a purchase line is listed with the purchase total.
    ''' </summary>
    <Fact>
    Public Sub gold_purchase_line_listed_with_pictures_in_the_database()
        Login()
        Dim client As String = Unique("GP3 CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim bg As Frm_Operations_Buy_Gold = Nothing
            PicturesInDatabase(Sub() bg = BuyGoldLine(client, "old ring", "4"))
            Assert.Equal("old ring", bg.DG_Details.Rows(0).Cells("Description").Value.ToString)
            Assert.True(CDec(bg.T_Total_Buying_Price.Text) > 0)
            bg.Close()
            Dialogs.Pump()
        End Using
    End Sub

    ''' <summary>
    ''' Rule: the pearl line's supplier charge moves the supplier's balance; saving a special order Finished charges
    ''' the client the order's total (USD and gold, the default, or USD Only: the USD-only total follows the lines) on a
    ''' statement line, and shows the invoice that fits its lines (pearl: the "other" layout) with the client; the special
    ''' orders report lists it with its line totals, and a later search of days with no order shows no totals.
    ''' </summary>
    <Theory, InlineData(False), InlineData(True)>
    Public Sub special_order_finished_charges_the_client_and_shows_the_invoice(usdOnly As Boolean)
        Login()
        Dim client As String = Unique("SO2 CLIENT"), supplier As String = Unique("SO2 SUPP")
        Dim cid As String = NewClient(client, "10")
        Dim sid As String = NewSupplier(supplier)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim so As Frm_Operations_Special_Order = SpecialOrderLine(client, supplier, "Necklace", "pearl necklace", "Other")
            Dim ref As String = so.T_Ref_Number.Text
            so.T_O_Pearl.Text = "300"
            so.T_O_Supplier_USD.Text = "200"
            Click(so.Button9)
            Assert.Equal(200D, CDec(Scalar("select Account_Balance from Suppliers where ID=@p0", sid)))
            so.RB_USD.Checked = usdOnly
            Choose(so.CB_Product_Status, "Finished")
            Click(so.Button13)
            Dim order As DataRow = Table("select Status, Total_USD from Special_Order where Ref_Number=@p0", ref).Rows(0)
            Assert.Equal("Finished", order("Status").ToString)
            Assert.Equal(300D, CDec(order("Total_USD")))
            Assert.Equal(310D, CDec(Scalar("select Account_Balance from Clients where ID=@p0", cid)))
            Assert.Equal(300D, CDec(Scalar("select Debit from Client_Statement where C_ID=@p0 and Reference='Special Order'", cid)))
            Dim invoice As Form = Application.OpenForms.Cast(Of Form).Single(Function(f) f.Name = "Frm_Print_SO_M")
            Assert.True(Shows(invoice.Controls.Find("CrystalReportViewer1", True).Single(), client))
            invoice.Close()
            Assert.Equal({"Are you sure you want to Update the Special_Order Entry ?", "Special Order successfully Updated"}, d.Shown)
            so.Close()
            ' The special orders report finds the client's finished order and totals its pearl line (an order without a
            ' picture shows the shop's Empty.bmp from the special orders folder).
            Dim report As Frm_Reports_Special_Orders = Forms.Frm_Reports_Special_Orders
            report.Show()
            Click(report.Bp_Load_Client)
            PickInLookUp(client)
            Click(report.B_Search)
            Assert.Equal(ref, report.DG.Rows(0).Cells("Ref_Number").Value.ToString)
            Assert.Equal({300D, 300D}, {CDec(report.T_T_O_Pearl.Text), CDec(report.T_Total_USD.Text)})
            ' A search of days with no order shows no totals (the summary totals kept the previous search's).
            report.DTP_From.Value = New Date(2002, 3, 4)
            report.DTP_TO.Value = New Date(2002, 3, 4)
            Click(report.B_Search)
            Assert.Equal({0D, 0D}, {CDec(report.T_Total_USD.Text), CDec(report.T_Total_USD_Only.Text)})
            report.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Rule: deleting a colour-stone line takes back its stored supplier charge, not an amount typed in its box and not
    ''' saved (the typed amount was taken from the supplier's balance).
    ''' </summary>
    <Fact>
    Public Sub special_order_line_delete_reverses_the_stored_supplier_charge()
        Login()
        Dim client As String = Unique("SO3 CLIENT"), supplier As String = Unique("SO3 SUPP")
        NewClient(client, "0")
        Dim sid As String = NewSupplier(supplier)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim so As Frm_Operations_Special_Order = SpecialOrderLine(client, supplier, "Ring", "ruby ring", "Color Stones")
            so.T_CS_Supplier_USD.Text = "200"
            Click(so.Button7)
            so.DG_Product_Details.Rows(0).Selected = True
            Raise(so, "DataGridView1_CellContentClick", New DataGridViewCellEventArgs(1, 0))
            so.T_CS_Supplier_USD.Text = "500"
            Click(so.Button8)
            Assert.Equal(0D, CDec(Scalar("select Account_Balance from Suppliers where ID=@p0", sid)))
            so.Close()
        End Using
    End Sub
End Class
