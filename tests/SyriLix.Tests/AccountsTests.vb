''' <summary>Clients and suppliers saved by their forms and picked back through the look-up, expense accounts, contacts and the CSV imports; Customer 360 (its lists) and its devices.</summary>
<Collection("Program")>
Public Class AccountsTests

    ''' <summary>A click on a look-up row as the grid delivers it.</summary>
    Private Shared Sub Pick(lookup As Frm_LookUp, row As Integer)
        ' Clearing first leaves the given row as the only selected one, so a handler that reads
        ' the selection sees this row. The click then goes to column 2 of that row, as a user's
        ' click on a cell would.
        lookup.DG.ClearSelection()
        lookup.DG.Rows(row).Selected = True
        ClickCellContent(lookup.DG, 2, row)
    End Sub

    ''' <summary>The look-up lists what T_LookUp holds once Enter is pressed (the key is joined to B_Search_Click).</summary>
    Private Shared Function Search(click As Action, text As String) As Frm_LookUp
        ' The click opens the look-up, and Pump(200) lets the message loop show it. Single over
        ' the visible look-ups throws unless exactly one is showing, so a test must not leave an
        ' earlier look-up visible before searching again.
        click()
        Dialogs.Pump(200)
        Dim lookup As Frm_LookUp = Application.OpenForms.OfType(Of Frm_LookUp).Single(Function(f) f.Visible)
        lookup.T_LookUp.Text = text
        ' Calling the handler directly with Nothing for sender and arguments runs the same search
        ' that Enter triggers.
        lookup.B_Search_Click(Nothing, Nothing)
        Return lookup
    End Function

    <Fact>
    Public Sub client_saved_then_listed_and_chosen_in_the_look_up()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            ' The six hex characters taken from a new GUID make the name unique per run. The
            ' look-up search, row 0 and the count queries below all depend on no other client
            ' having this name.
            Dim name As String = "T1 Client " & Guid.NewGuid().ToString("N").Substring(0, 6)
            Dim client As Frm_Accounts_Client_New = MainWindow.Opened(Sub() main.NewClientToolStripMenuItem.PerformClick()).OfType(Of Frm_Accounts_Client_New).Single()
            ' The first save runs with an empty name to draw the mandatory-name message. The check
            ' ignores case, so only the wording has to match.
            client.B_Save1.PerformClick()
            Assert.Contains(d.Shown, Function(m) m.Equals("Name is Mandatory", StringComparison.OrdinalIgnoreCase))
            client.T_Name.Text = name
            ' Now.Ticks has 18 digits for present dates, so Substring(10) keeps its last 8,
            ' fastest-changing digits. The mobile is therefore "70" plus 8 digits and differs
            ' between runs.
            client.T_Mobile.Text = "70" & Now.Ticks.ToString.Substring(10)
            client.B_Save1.PerformClick()
            Assert.Contains("Client successfully Saved", d.Shown)
            ' A count of exactly one live row shows that the refused first save wrote nothing.
            Assert.Equal(1, CInt(Session.Scalar("select count(*) from Clients where Name=@p0 and Delete_Flag='0'", name)))
            ' The form must be disposed here, because the Single over visible client forms further
            ' down would throw if this one were still open.
            client.Dispose()

            Dim lookup As Frm_LookUp = Search(Sub() main.UpdateClientInformationToolStripMenuItem.PerformClick(), name)
            ' Because the name is unique, the search must return it as row 0.
            Assert.Equal(name, CStr(lookup.DG.Rows(0).Cells("Name").Value))
            Pick(lookup, 0)
            Dialogs.Pump(200)
            client = Application.OpenForms.OfType(Of Frm_Accounts_Client_New).Single(Function(f) f.Visible)
            Assert.Equal(name, client.T_Name.Text)
            ' After a pick the form is in update mode, with Update enabled and Save disabled.
            Assert.True(client.B_Update1.Enabled)
            Assert.False(client.B_Save1.Enabled)
            ' Statement opens the client's 995 statement when clients keep 995 balances (Client995 1, as the settings save it).
            Dim kept As String = main.Client995
            ' The setting is changed only for this click. The Finally puts the saved value back
            ' even if the click throws, so later tests see it unchanged.
            main.Client995 = "1"
            Try
                client.Button3.PerformClick()
            Finally
                main.Client995 = kept
            End Try
            ' This Single has no Visible filter, so exactly one statement form may be open at this
            ' point.
            Dim statement As Frm_Accounts_Client_Statement_995 = Application.OpenForms.OfType(Of Frm_Accounts_Client_Statement_995).Single()
            Assert.Equal(name, statement.T_NAME.Text)
            statement.Close()
            client.Dispose()
            main.Hide()
        End Using
    End Sub

    ''' <summary>A client updated from its profile keeps its silver balance (every update wrote 0 over it).</summary>
    <Fact>
    Public Sub client_updated_keeps_its_silver_balance()
        ' The dialog answer is Yes for every dialog in this test, including any confirmation asked
        ' on update.
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim name As String = "T1 Silver " & Guid.NewGuid().ToString("N").Substring(0, 6)
            ' NewClient returns the client's ID, and the SQL below uses it to find the row.
            Dim id As String = Session.NewClient(name, "0")
            ' The silver balance is written straight to the table, not through the form. The
            ' update therefore has to carry over a value the form itself never set. The "72"
            ' mobile keeps this client apart from those made by other tests.
            Session.Table("update Clients set Account_Balance_Silver='12.50', Mobile=@p1 where ID=@p0", id, "72" & Now.Ticks.ToString.Substring(10))
            Dim lookup As Frm_LookUp = Search(Sub() main.UpdateClientInformationToolStripMenuItem.PerformClick(), name)
            Pick(lookup, 0)
            Dialogs.Pump(200)
            Dim client As Frm_Accounts_Client_New = Application.OpenForms.OfType(Of Frm_Accounts_Client_New).Single(Function(f) f.Visible)
            client.T_Remarks.Text = "Silver kept"
            client.B_Update1.PerformClick()
            Assert.Equal("Silver kept", Session.Scalar("select Remarks from Clients where ID=@p0", id))
            ' The stored '12.50' has to read back as the decimal 12.5 after the update.
            Assert.Equal(12.5D, CDec(Session.Scalar("select Account_Balance_Silver from Clients where ID=@p0", id)))
            client.Dispose()
            main.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' The same supplier name and mobile are saved twice: the first save succeeds, the second is
    ''' refused, and only one live row remains. The look-up then loads both fields back into the
    ''' profile.
    ''' </summary>
    <Fact>
    Public Sub supplier_saved_then_read_back_through_the_look_up()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim name As String = "T1 Supplier " & Guid.NewGuid().ToString("N").Substring(0, 6)
            Dim supplier As Frm_Accounts_Supplier_New = MainWindow.Opened(Sub() main.NewSupplierToolStripMenuItem.PerformClick()).OfType(Of Frm_Accounts_Supplier_New).Single()
            supplier.T_Name.Text = name
            supplier.T_Mobile.Text = "03123456"
            supplier.B_Save.PerformClick()
            Assert.Contains("Supplier successfully Saved", d.Shown)
            supplier.Dispose()
            supplier = MainWindow.Opened(Sub() main.NewSupplierToolStripMenuItem.PerformClick()).OfType(Of Frm_Accounts_Supplier_New).Single()
            supplier.T_Name.Text = name
            supplier.T_Mobile.Text = "03123456"
            supplier.B_Save.PerformClick()
            ' d.Shown keeps every message of the test, so the earlier success message is still
            ' there alongside the refusal.
            Assert.Contains("Supplier Already Exists", d.Shown)
            Assert.Equal(1, CInt(Session.Scalar("select count(*) from Suppliers where Name=@p0 and Delete_Flag='0'", name)))
            supplier.Dispose()

            Dim lookup As Frm_LookUp = Search(Sub() main.UpdateSupplierInformationToolStripMenuItem.PerformClick(), name)
            Pick(lookup, 0)
            Dialogs.Pump(200)
            supplier = Application.OpenForms.OfType(Of Frm_Accounts_Supplier_New).Single(Function(f) f.Visible)
            Assert.Equal(name, supplier.T_Name.Text)
            Assert.Equal("03123456", supplier.T_Mobile.Text)
            supplier.Dispose()
            main.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' A client is saved, the Customer 360 toggle is switched on in the admin portal, and the
    ''' client is opened through the look-up into Customer 360. Its lists are then checked, a
    ''' profile update is made, the toggle is clicked again, and the two device forms are checked
    ''' for their no-hardware texts.
    ''' </summary>
    <Fact>
    Public Sub Customer_360_lists_and_the_devices_report_none()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim name As String = "T1 C360 " & Guid.NewGuid().ToString("N").Substring(0, 6)
            Dim client As Frm_Accounts_Client_New = MainWindow.Opened(Sub() main.NewClientToolStripMenuItem.PerformClick()).OfType(Of Frm_Accounts_Client_New).Single()
            client.T_Name.Text = name
            client.T_Mobile.Text = "71" & Now.Ticks.ToString.Substring(10)
            client.B_Save1.PerformClick()
            client.Dispose()
            Dim admin As Frm_Admin_Tool_Control = MainWindow.Opened(Sub() main.MI_Admin_Portal.PerformClick(), 500).OfType(Of Frm_Admin_Tool_Control).Single()
            ' The toggle is clicked only when it is off, so Customer 360 is on from here. It is
            ' clicked once more, unconditionally, after the 360 checks.
            If Not admin.TG_Customer_360.Checked Then MainWindow.Click_Toggle(admin.TG_Customer_360)
            admin.Dispose()
            ' main is taken from a new login, so the 360 button used next belongs to the window
            ' opened after the toggle changed.
            main = MainWindow.Login("ADMIN", "admin")
            Dim lookup As Frm_LookUp = Search(Sub() main.BP_360.PerformClick(), name)
            ' The pick runs inside Opened, so the Customer 360 form it opens is the one returned.
            Dim c360 As Frm_Customer_360 = MainWindow.Opened(Sub() Pick(lookup, 0), 500).OfType(Of Frm_Customer_360).Single()
            ' A barcode no sale carries filters Sales Details down to a DataTable with zero rows.
            c360.T_Search_Barcode.Text = "NO SUCH BARCODE"
            c360.B_SALES_DETAILS.PerformClick()
            Assert.Equal(0, CType(c360.DG.DataSource, DataTable).Rows.Count)
            ' The lists with pictures (repairs, collection, wishlist) show them in an image column.
            Dim barcode As String = "W" & Guid.NewGuid().ToString("N").Substring(0, 7).ToUpper
            ' The inventory item and the wishlist entry are inserted directly. The client ID comes
            ' from a lookup by the unique name, and the wishlist row uses the same barcode as the
            ' item.
            Session.Table("insert into Inventory (Barcode, Description, Qty, Delete_Flag) values (@p0, 'WISHED RING', 1, '0')", barcode)
            Session.Table("insert into Clients_Wishlist (C_ID, Barcode, Delete_Flag) values (@p0, @p1, '0')", Session.Scalar("select ID from Clients where Name=@p0", name), barcode)
            For Each list As Button In {c360.B_Repairs_Custom_Order, c360.B_Collection_Remaining_Items, c360.B_Client_Wishlist}
                ' Each button reloads the grid with its own list, and after each reload Image_DB
                ' must be an image column.
                Session.Click(list)
                Assert.IsType(Of DataGridViewImageColumn)(c360.DG.Columns("Image_DB"))
            Next
            ' The wishlist button is the last one clicked, so the grid now holds the wishlist, and
            ' its first row must be the inserted item.
            Assert.Equal(barcode, c360.DG.Item("Barcode", 0).Value.ToString)
            ' Update Client Details (radial menu) opens the client's profile with its warehouse, so an update is saved.
            d.Answer = DialogResult.Yes
            ' The handler is private, so it is found by reflection and invoked with Nothing for
            ' sender and arguments.
            GetType(Frm_Customer_360).GetMethod("BB_Updae_Client_Details_ItemClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c360, {Nothing, Nothing})
            Dim profile As Frm_Accounts_Client_New = Application.OpenForms.OfType(Of Frm_Accounts_Client_New).Single(Function(f) f.Visible)
            profile.T_Remarks.Text = "Updated from 360"
            profile.B_Update1.PerformClick()
            Assert.Equal("Updated from 360", Session.Scalar("select Remarks from Clients where Name=@p0", name))
            c360.Dispose()
            lookup.Dispose()
            admin = MainWindow.Opened(Sub() main.MI_Admin_Portal.PerformClick(), 500).OfType(Of Frm_Admin_Tool_Control).Single()
            ' This second click of the toggle follows the first one made earlier in the test.
            MainWindow.Click_Toggle(admin.TG_Customer_360)
            admin.Dispose()

            ' Both device forms are shown through Session.Forms. With no hardware attached, each
            ' reports that in its status or camera text.
            Dim finger As Frm_Finger_Enrollment = MainWindow.Opened(Sub() Session.Forms.Frm_Finger_Enrollment.Show()).OfType(Of Frm_Finger_Enrollment).Single()
            Assert.Contains("No fingerprint reader is attached", finger.L_Status.Text)
            finger.Dispose()
            Dim face As Frm_FaceMatching = MainWindow.Opened(Sub() Session.Forms.Frm_FaceMatching.Show()).OfType(Of Frm_FaceMatching).Single()
            Assert.Equal("No DirectShow devices found", face.CB_Camera.Text)
            face.Dispose()
            main.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' Customer 360's Sales Details of a piece sold and returned: the return's line shows its unit price, quantity and
    ''' total in their own columns (they sat one column off); scroll-down pressed past the last line, then scroll-up,
    ''' selects the line before the last (the position ran past the end and scroll-up threw there for good).
    ''' </summary>
    <Fact>
    Public Sub Customer_360_sales_details_list_a_return_in_its_columns_and_scroll_back()
        ' Session.Login is used instead of MainWindow.Login, because this test opens its forms
        ' directly and not through the main window's menus.
        Session.Login()
        Dim client As String = Session.Unique("C360 RET")
        Session.NewClient(client, "0")
        Using d As New Dialogs
            ' The barcode from Intake is the one sold in SellForCash. The sale's detail row is
            ' found by that barcode below.
            Dim barcode As String = Intake(d, "2")
            SellForCash(d, client, barcode, False)
            ' Details are joined to their order on O_ID and on Entry_Date equal to O_Date. Rows(0)
            ' is the sold piece's line.
            Dim sold As DataRow = Session.Table("select od.ID, o.I_ID, o.C_ID, od.Price, od.Unit_Price, od.Final_Price from Order_Details od, Order_Main o where od.O_ID=o.O_ID and od.Entry_Date=o.O_Date and od.Barcode=@p0", barcode).Rows(0)
            ' isnull makes the first return number 1 when Order_Return is empty; otherwise it is
            ' the highest number plus one.
            Dim number As Long = CLng(Session.Scalar("select isnull(max(Return_Number), 0) + 1 from Order_Return"))
            ' The time is cut to whole seconds, so 14:03:27.845 today becomes 14:03:27. Both
            ' inserts then store the same Entry_Date, which is @p2.
            Dim at As Date = Now.Date.AddSeconds(Math.Floor(Now.TimeOfDay.TotalSeconds))
            ' The return is one piece, with the sale's Price as both Price and Total_Price and its
            ' Final_Price copied. OD_ID ties the return line to the sale's detail row.
            Session.Table("insert into Order_Return (Warehouse, Return_Number, Invoice_Number, Entry_Date, C_ID) values ('MAIN', @p0, @p1, @p2, @p3); insert into Order_Return_Details (Warehouse, Return_Number, Invoice_Number, Entry_Date, Price, Qty, Total_Price, Final_Price, OD_ID, Delete_Flag) values ('MAIN', @p0, @p1, @p2, @p4, 1, @p4, @p5, @p6, '0')", number, sold("I_ID").ToString, at, sold("C_ID"), sold("Price"), sold("Final_Price"), sold("ID"))
            Dim c360 As Frm_Customer_360 = Session.Forms.Frm_Customer_360
            ' C_ID is set before Show so the form opens on the sale's client.
            c360.C_ID = sold("C_ID").ToString
            c360.Show()
            Session.Click(c360.B_SALES_DETAILS)
            ' Rows that are not the new-row placeholder are counted, and one is subtracted to get
            ' the index of the last real line.
            Dim last As Integer = c360.DG.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow) - 1
            Assert.StartsWith("Returned- ", c360.DG.Item("Description", last).Value.ToString)
            ' The return line must hold the negated sale values. For a piece priced 100 with unit
            ' price 100, it reads -100, -1 and -100 in Unit_Price, Qty and Total_Price.
            Assert.Equal({-CDec(sold("Unit_Price")), -1D, -CDec(sold("Price"))}, {"Unit_Price", "Qty", "Total_Price"}.Select(Function(c) CDec(c360.DG.Item(c, last).Value)))
            c360.DG.ClearSelection()
            c360.DG.Rows(last).Selected = True
            ' This selects the last line through a click on column 1, so the scroll buttons start
            ' from the end of the grid.
            ClickCellContent(c360.DG, 1, last)
            ' Three scroll-downs from the last line push the position past the end. The single
            ' scroll-up after them has to come back inside the grid.
            For i As Integer = 1 To 3
                Session.Click(c360.BP_Scroll_Down)
            Next
            Session.Click(c360.BP_Scroll_Up)
            ' Exactly one row must be selected, at index RowCount - 2.
            Assert.Equal({c360.DG.RowCount - 2}, c360.DG.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Index))
            c360.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' Wishlist: an item on one client's wishlist can be put on another client's too (any client's entry refused it);
    ''' the same item twice on one wishlist is still refused.
    ''' </summary>
    <Fact>
    Public Sub wishlist_takes_an_item_another_client_wishes_for()
        Session.Login()
        ' The "W" prefix plus seven uppercased GUID characters gives a unique barcode for the
        ' inventory item both wishlists use.
        Dim barcode As String = "W" & Guid.NewGuid().ToString("N").Substring(0, 7).ToUpper
        Session.Table("insert into Inventory (Barcode, Description, Qty, Delete_Flag) values (@p0, 'WISHED RING', 1, '0')", barcode)
        Using d As New Dialogs
            ' NewClient returns each client's ID, which becomes the wishlist form's C_ID.
            For Each client As String In {Session.NewClient(Session.Unique("WISH A"), "0"), Session.NewClient(Session.Unique("WISH B"), "0")}
                Dim f As New Frm_Operations_Clients_Wishlist With {.C_ID = client}
                Assert.Empty(StockSteps.OpenForm(f))
                ' The same barcode is added twice per client: the first add saves and the second
                ' is refused. With two clients, the four messages must alternate in that order.
                For i As Integer = 1 To 2
                    f.T_Barcode.Text = barcode
                    f.B_Add.PerformClick()
                Next
                Dialogs.Pump()
                f.Close()
            Next
            Assert.Equal({"Entry successfully Saved", "Item Already Exists!", "Entry successfully Saved", "Item Already Exists!"}, d.Shown)
        End Using
        ' Two live entries for the barcode, one per client, show that the second client's add was
        ' kept.
        Assert.Equal(2, CInt(Session.Scalar("select count(*) from Clients_Wishlist where Barcode=@p0 and Delete_Flag='0'", barcode)))
    End Sub

    ''' <summary>
    ''' Anniversary types: a type added is picked from the list back into its box and renamed by Update (the
    ''' pick and the rename once read the hidden ID column instead of the type).
    ''' </summary>
    <Fact>
    Public Sub anniversary_type_added_picked_and_renamed()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim types As Frm_Setup_Anniversary_Type = MainWindow.Opened(Sub() main.ToolStripMenuItem3.PerformClick()).OfType(Of Frm_Setup_Anniversary_Type).Single()
            Dim name As String = "T1A" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper
            types.T_Type.Text = name
            types.B_Add.PerformClick()
            ' If turns an empty cell into "" so the compare does not throw. Single requires
            ' exactly one row whose column 2 holds the unique type.
            Dim row As Integer = types.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) If(r.Cells(2).Value, "").ToString = name).Index
            types.DG.ClearSelection()
            types.DG.Rows(row).Selected = True
            ' A click on column 0 of that row must copy the type back into T_Type.
            ClickCellContent(types.DG, 0, row)
            Assert.Equal(name, types.T_Type.Text)
            types.T_Type.Text = name & " RENAMED"
            types.B_Update.PerformClick()
            Assert.Equal(1, CInt(Session.Scalar("select count(*) from Setup_Anniversary_Type where Type=@p0 and Delete_Flag='0'", name & " RENAMED")))
            ' This count has no Delete_Flag filter, so it shows that no row keeps the old name at
            ' all, deleted or not.
            Assert.Equal(0, CInt(Session.Scalar("select count(*) from Setup_Anniversary_Type where Type=@p0", name)))
            types.Dispose()
            main.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' Anniversaries report (Clients Anniversaries menu): a client's anniversary of the day is listed with the
    ''' client's name and type; its Instagram button names the client whose address is not saved.
    ''' </summary>
    <Fact>
    Public Sub anniversaries_report_lists_the_client_and_names_a_missing_instagram()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim name As String = "T1 Anniv " & Guid.NewGuid().ToString("N").Substring(0, 6)
            ' The anniversary is dated five years back. Only its day and month fall in the
            ' report's From–To range of today.
            Session.Table("insert into Client_Anniversary_List (C_ID, Date, Type, Delete_Flag) values (@p0, @p1, 'WEDDING', '0')", Session.NewClient(name, "0"), Today.AddYears(-5).ToShortDateString())
            Dim report As Frm_Reports_Clients_Anniversary = MainWindow.Opened(Sub() main.ClientsAnniversariesToolStripMenuItem.PerformClick()).OfType(Of Frm_Reports_Clients_Anniversary).Single()
            report.DTP_FROM.Value = Today
            report.DTP_TO.Value = Today
            report.T_LookUp.Text = name
            Session.Click(report.Button2)
            ' Single over the real rows requires the unique client to be the only line listed.
            Dim row As DataGridViewRow = report.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow)
            Assert.Equal({name, "WEDDING"}, {row.Cells("Name").Value.ToString, row.Cells("Type").Value.ToString})
            report.DG.ClearSelection()
            row.Selected = True
            Session.Click(report.PictureBox1)
            ' Comparing the whole message list shows this was the only dialog shown in the test.
            Assert.Equal({"Instagram Address is not saved for " & name}, d.Shown.ToArray())
            report.Dispose()
            main.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' Anniversaries report over the new year (From in December, To in January): a client's anniversary of early
    ''' January is listed.
    ''' </summary>
    <Fact>
    Public Sub anniversaries_report_over_the_new_year_lists_a_january_anniversary()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim name As String = "T1 Anniv " & Guid.NewGuid().ToString("N").Substring(0, 6)
            ' The anniversary of 3 January 2015 falls by day and month between 20 December and 10
            ' January of the next year, although its year lies outside that range.
            Session.Table("insert into Client_Anniversary_List (C_ID, Date, Type, Delete_Flag) values (@p0, @p1, 'WEDDING', '0')", Session.NewClient(name, "0"), New Date(2015, 1, 3))
            Dim report As Frm_Reports_Clients_Anniversary = MainWindow.Opened(Sub() main.ClientsAnniversariesToolStripMenuItem.PerformClick()).OfType(Of Frm_Reports_Clients_Anniversary).Single()
            report.DTP_FROM.Value = New Date(Today.Year, 12, 20)
            report.DTP_TO.Value = New Date(Today.Year + 1, 1, 10)
            report.T_LookUp.Text = name
            Session.Click(report.Button2)
            Assert.Equal(name, report.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow).Cells("Name").Value.ToString)
            report.Dispose()
            main.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' Expense accounts and contacts: an account is saved once (name, mobile, MOF) and updated from its profile; the
    ''' accounts list prints it with its MOF; a
    ''' contact number must have 8 digits and is kept once; the contacts import keeps 8-digit numbers (a 7-digit one
    ''' starting with 3 gains its leading 0, separators dropped); the clients import saves each line (a blank balance
    ''' as 0, a birthday flagged).
    ''' </summary>
    <Fact>
    Public Sub expense_account_contacts_and_imports()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim name As String = "T1 Account " & Guid.NewGuid().ToString("N").Substring(0, 6)
            ' The same account is saved twice. d.Shown.Last() checks the newest message after each
            ' save, first the success and then the refusal.
            For Each answer As String In {"Account successfully Saved", "Account Already Exists"}
                Dim account As Frm_Accounts_Other_New = MainWindow.Opened(Sub() main.NewAccountToolStripMenuItem.PerformClick()).OfType(Of Frm_Accounts_Other_New).Single()
                account.T_Name.Text = name
                account.T_Mobile.Text = "70111222"
                account.T_MOF.Text = "MOF 12-A"
                account.B_Save.PerformClick()
                Assert.Equal(answer, d.Shown.Last())
                account.Dispose()
            Next
            Dim lookup As Frm_LookUp = Search(Sub() main.UpdateAccountInfromationToolStripMenuItem.PerformClick(), name)
            Pick(lookup, 0)
            Dialogs.Pump(200)
            Dim profile As Frm_Accounts_Other_New = Application.OpenForms.OfType(Of Frm_Accounts_Other_New).Single(Function(f) f.Visible)
            Assert.Equal("70111222", profile.T_Mobile.Text)
            profile.T_Remarks.Text = "Rent"
            profile.B_Update.PerformClick()
            Assert.Equal("Rent", Scalar("select Remarks from Other_Accounts where Name=@p0 and Delete_Flag='0'", name))
            Dim list As Frm_Reports_Other_Accounts = MainWindow.Opened(Sub() main.ListOfAccountsToolStripMenuItem.PerformClick()).OfType(Of Frm_Reports_Other_Accounts).Single()
            list.T_LookUp.Text = name
            ' The list is filtered to the account's name before printing, so the printed grid's
            ' first row is this account. Its Total cell carries the MOF text.
            list.Button5.PerformClick()
            list.B_Print_Report.PerformClick()
            Dim print As Frm_Print_Other_Accounts = Application.OpenForms.OfType(Of Frm_Print_Other_Accounts).Single()
            Dim printed As DataGridViewRow = print.CrystalReportViewer1.Controls.OfType(Of DataGridView).Single().Rows(0)
            Assert.Equal({name, "MOF 12-A"}, {printed.Cells("Name").Value.ToString, printed.Cells("Total").Value.ToString})
            print.Dispose()
            list.Dispose()

            ' Ticks modulo 1,000,000, padded to six digits, turns a Ticks value ending in 012345
            ' into "012345".
            Dim digits As String = (Now.Ticks Mod 1000000).ToString("000000")
            Dim contacts As Frm_Other_Contacts = MainWindow.Opened(Sub() main.ManageOtherContactsToolStripMenuItem.PerformClick()).OfType(Of Frm_Other_Contacts).Single()
            ' "123" is too short and draws the format message, including its surrounding spaces.
            ' "79" plus six digits is 8 digits and is saved. The same number a second time is
            ' refused.
            For Each typed As String() In {({"123", " Wrong Mobile format "}), ({"79" & digits, "Entry successfully Saved"}), ({"79" & digits, "Mobile Number already Exist"})}
                contacts.T_Mobile_Number.Text = typed(0)
                contacts.B_Add1.PerformClick()
                Assert.Equal(typed(1), d.Shown.Last())
            Next
            contacts.Dispose()
            Dim csv As String = IO.Path.Combine(IO.Path.GetTempPath(), "contacts-" & digits & ".csv")
            ' After the header there are three numbers. "3"+digits has 7 digits starting with 3
            ' and should be kept as "03"+digits. "78-"+digits should lose its dash. "1234" is
            ' short and should not be kept, which is why the count below expects 2.
            IO.File.WriteAllLines(csv, {"Mobile", "3" & digits, "78-" & digits, "1234"})
            Dim import As Frm_Import_Contacts_csv = MainWindow.Opened(Sub() main.ImportFromCSVToolStripMenuItem.PerformClick()).OfType(Of Frm_Import_Contacts_csv).Single()
            ' Load with no file chosen (its dialog cancelled) loads nothing.
            import.Button1.PerformClick()
            Assert.Null(import.DG.DataSource)
            ' With the path in T_Directory, the second load reads the file, and Button3 imports
            ' the loaded rows.
            import.T_Directory.Text = csv
            import.Button1.PerformClick()
            import.Button3.PerformClick()
            Assert.Equal(2, CInt(Scalar("select count(*) from Other_Contacts where Mobile in (@p0, @p1, '1234')", "03" & digits, "78" & digits)))

            Dim clients As String = IO.Path.Combine(IO.Path.GetTempPath(), "clients-" & digits & ".csv")
            ' Client A has a 7-digit mobile starting with 3 and leaves balance and birthday blank.
            ' Client B has balance 25 and a birthday.
            IO.File.WriteAllLines(clients, {"Name,Mobile,Email,Account_Balance,Birthday,Country,Address,Town,State,PostCode,Remarks",
                name & " A,3" & digits & ",a@example.com,,,Lebanon,Street,Town,State,1000,csv", name & " B,77" & digits & ",,25,1/2/1990,Lebanon,Street,Town,State,1000,csv"})
            Dim importClients As Frm_Import_Clients_CSV = MainWindow.Opened(Sub() main.MI_Import_CLients.PerformClick()).OfType(Of Frm_Import_Clients_CSV).Single()
            ' Load with no file chosen (its dialog cancelled) loads nothing.
            importClients.Button1.PerformClick()
            Assert.Null(importClients.DG.DataSource)
            importClients.T_Directory.Text = clients
            importClients.Button1.PerformClick()
            importClients.Button3.PerformClick()
            ' In LIKE, "_" matches one character, so the pattern finds the " A" and " B" clients.
            ' Ordering by Name puts A first.
            Dim saved As DataTable = Session.Table("select Mobile, Account_Balance, Bday_Flag, Warehouse from Clients where Name like @p0 order by Name", name & " _")
            ' Each value is trimmed before comparing. A gains its leading 0, stores the blank
            ' balance as 0.00 and is not flagged; B keeps 25.00 and is flagged. Both get the MAIN
            ' warehouse.
            Assert.Equal({"03" & digits, "0.00", "0", "MAIN"}, saved.Rows(0).ItemArray.Select(Function(v) v.ToString.Trim))
            Assert.Equal({"77" & digits, "25.00", "1", "MAIN"}, saved.Rows(1).ItemArray.Select(Function(v) v.ToString.Trim))
            main.Hide()
        End Using
    End Sub

    ''' <summary>Contacts: a contact's delete button deletes that contact, not the row selected before.</summary>
    <Fact>
    Public Sub contact_deleted_from_its_own_row()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim digits As String = (Now.Ticks Mod 1000000).ToString("000000")
            For Each prefix As String In {"71", "72"}
                ' Two contacts share the six digits and differ only by prefix, so each can be told
                ' apart in the grid.
                Scalar("insert into Other_Contacts (Mobile, Delete_Flag) values (@p0, '0')", prefix & digits)
            Next
            Dim contacts As Frm_Other_Contacts = MainWindow.Opened(Sub() main.ManageOtherContactsToolStripMenuItem.PerformClick()).OfType(Of Frm_Other_Contacts).Single()
            ' "" & turns an empty cell into "", so the new row does not throw while each row's
            ' Mobile is matched.
            Dim row As Func(Of String, Integer) = Function(m) contacts.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) "" & r.Cells("Mobile").Value = m).Index
            contacts.DG.ClearSelection()
            ' The 71 row is selected, but the click is raised on column 0 of the 72 row. Only the
            ' 72 contact may end up with Delete_Flag 1, while 71 stays at 0.
            contacts.DG.Rows(row("71" & digits)).Selected = True
            Raise(contacts, "DG_CellContentClick", New DataGridViewCellEventArgs(0, row("72" & digits)))
            Assert.Equal({"0", "1"}, {"71", "72"}.Select(Function(p) Scalar("select Delete_Flag from Other_Contacts where Mobile=@p0", p & digits).ToString.Trim))
            contacts.Dispose()
            main.Hide()
        End Using
    End Sub
End Class
