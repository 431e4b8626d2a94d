''' <summary>Setup master data (inventory attributes) and exchange / tax rates through their forms.</summary>
<Collection("Program")>
Public Class SetupTests

    <Fact>
    Public Sub category_is_added_once_and_listed()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim category As Frm_Setup_Category = MainWindow.Opened(Sub() main.CategoryToolStripMenuItem.PerformClick()).OfType(Of Frm_Setup_Category).Single()
            Dim name As String = "T1 Rings " & Guid.NewGuid().ToString("N").Substring(0, 6)
            category.T_Category.Text = name
            category.Button1.PerformClick()
            Assert.Contains("Prefix is mandatory", d.Shown)
            category.T_Category.Text = name
            category.T_Pre_Fix.Text = "rg"
            category.T_VAT.Text = "11"
            category.Button1.PerformClick()
            Assert.Contains("Entry successfully Saved", d.Shown)
            Assert.Equal("RG", CStr(Session.Scalar("select Prefix from Setup_Category where Category=@p0", name)).Trim)
            Assert.Contains(category.DG.Rows.Cast(Of DataGridViewRow), Function(r) If(r.Cells(2).Value, "").ToString = name)
            category.T_Category.Text = name
            category.T_Pre_Fix.Text = "rg"
            category.T_VAT.Text = "11"
            category.Button1.PerformClick()
            Assert.Contains("Category Already Exists!", d.Shown)
            Assert.Equal(1, CInt(Session.Scalar("select count(*) from Setup_Category where Category=@p0 and Delete_Flag='0'", name)))
            category.Dispose()
            main.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' Brand (Inventory Attributes>Brand): an added brand is offered by stock maintenance; renamed, the stock
    ''' items that carry it are renamed with it; deleted (its box edited first), it leaves that list and the setup grid,
    ''' and its stock items keep their brand.
    ''' </summary>
    <Fact>
    Public Sub brand_renamed_on_its_stock_and_deleted_from_the_stock_lists()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim brand As Frm_Setup_Brand = MainWindow.Opened(Sub() main.BrandToolStripMenuItem.PerformClick()).OfType(Of Frm_Setup_Brand).Single()
            Dim name As String = Session.Unique("T1BR")
            Dim stockBrands As Func(Of List(Of String)) = Function()
                                                               Dim maint As New Frm_Operations_Inventory_Maintenance_Gold
                                                               StockSteps.OpenForm(maint)
                                                               Dim items = maint.CB_Brand.Items.Cast(Of Object).Select(Function(i) i.ToString).ToList()
                                                               maint.Dispose()
                                                               Return items
                                                           End Function
            Dim pick As Action(Of String) = Sub(value)
                                                Dim row As Integer = brand.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) If(r.Cells("Brand").Value, "").ToString = value).Index
                                                brand.DG.ClearSelection()
                                                brand.DG.Rows(row).Selected = True
                                                StockSteps.Raise(brand, "DG_CellContentClick", New DataGridViewCellEventArgs(0, row))
                                            End Sub
            brand.T_Brand.Text = name
            brand.B_Add.PerformClick()
            Assert.Contains(name, stockBrands())
            Session.Table("insert into Inventory (Barcode, Brand, Delete_Flag) values (@p0, @p1, '0')", name, name)
            pick(name)
            Assert.Equal(name, brand.T_Brand.Text)
            brand.T_Brand.Text = name & "N"
            brand.B_Update.PerformClick()
            Assert.Equal(name & "N", Session.Scalar("select Brand from Inventory where Barcode=@p0", name))
            pick(name & "N")
            brand.T_Brand.Text = name & "X" ' edited, then deleted: a delete renamed the stock to the box's text
            brand.B_Delete.PerformClick()
            Assert.Equal(name & "N", Session.Scalar("select Brand from Inventory where Barcode=@p0", name))
            Assert.DoesNotContain(brand.DG.Rows.Cast(Of DataGridViewRow), Function(r) If(r.Cells("Brand").Value, "").ToString.StartsWith(name))
            Assert.DoesNotContain(name & "N", stockBrands())
            Session.Table("delete from Inventory where Barcode=@p0", name)
            brand.Dispose()
            main.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' Setup Type of Service: renaming a type onto another type's name is refused; an update with a price of
    ''' only a minus shows its error and the next update saves.
    ''' </summary>
    <Fact>
    Public Sub type_of_service_rename_onto_another_refused_and_a_failed_update_leaves_the_form_working()
        Login()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim a As String = Unique("T2TS"), b As String = Unique("T2TS")
            Table("insert into Setup_Type_Service (Type_Service, Price) values (@p0, 5); insert into Setup_Type_Service (Type_Service, Price) values (@p1, 6)", a, b)
            Dim f As Frm_Setup_Type_Service = Forms.Frm_Setup_Type_Service
            Assert.Empty(OpenForm(f))
            Dim update As Action(Of String, String) = Sub(name, price)
                                                          Dim row As Integer = f.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) If(r.Cells(1).Value, "").ToString = a).Index
                                                          f.DG.ClearSelection()
                                                          f.DG.Rows(row).Selected = True
                                                          Raise(f, "DG_CellContentClick", New DataGridViewCellEventArgs(0, row))
                                                          f.T_Type_Of_Service.Text = name
                                                          f.T_Price_LBP.Text = price
                                                          NoErrors(Sub() Click(f.B_Update))
                                                      End Sub
            update(b, "7")
            Assert.Contains("Type of Service Already Exists!", d.Shown)
            update(a, "-")
            update(a, "8")
            Assert.Equal({"1", "8"}, {Scalar("select count(*) from Setup_Type_Service where Type_Service=@p0", b).ToString, CDec(Scalar("select Price from Setup_Type_Service where Type_Service=@p0", a)).ToString("0")})
            f.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Setup Products, a loss typed as 2%: the add shows the database's error and the next add saves; an update with it
    ''' fails and the next update saves (the failed add dropped its error and left the connection open, so the next
    ''' add failed too with no message; the failed update left it open for every later click).
    ''' </summary>
    <Fact>
    Public Sub product_with_a_refused_loss_shows_its_error_and_the_form_keeps_working()
        Login()
        Dim name As String = Unique("T2PR")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim f As Frm_Setup_Products = Forms.Frm_Setup_Products
            Assert.Empty(OpenForm(f))
            Dim fill As Action(Of String) = Sub(loss)
                                                f.T_Products.Text = name
                                                f.T_Loss_Percentage.Text = loss
                                                f.T_Labor_Per_Gram.Text = "3"
                                                f.T_Alloy_Price_Per_Gram.Text = "1"
                                            End Sub
            For Each loss As String In {"2%", "2"}
                fill(loss)
                Click(f.Button1)
            Next
            Assert.Equal({"Error converting data type nvarchar to numeric.", "Entry successfully Saved"}, d.Shown.Select(Function(m) m.Split(CChar(vbLf))(0)).ToArray()) ' the error's first line
            For Each loss As String In {"4%", "4"}
                Dim row As Integer = f.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) If(r.Cells(1).Value, "").ToString = name).Index
                f.DG.ClearSelection()
                f.DG.Rows(row).Selected = True
                fill(loss)
                Try
                    Click(f.B_Update) ' the refused update's error is not caught by the form
                Catch ex As Reflection.TargetInvocationException When loss = "4%"
                End Try
            Next
            f.Close()
        End Using
        Assert.Equal(4D, CDec(Scalar("select Loss_Percentage from Setup_Products where Product=@p0", name)))
        Table("delete from Setup_Products where Product=@p0", name) ' the wholesale forms take the loss of the first product by name
    End Sub

    <Fact>
    Public Sub tax_exchange_rate_is_saved_and_an_overlapping_one_refused()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim vat As Frm_Setup_VAT_Exchange_Rate = MainWindow.Opened(Sub() main.MI_SETUP_Tax_Exchange_Rate.PerformClick()).OfType(Of Frm_Setup_VAT_Exchange_Rate).Single()
            vat.B_Load.PerformClick()
            Assert.Contains(d.Shown, Function(m) m.Equals("Rate is Mandatory", StringComparison.OrdinalIgnoreCase))
            Dim before As Integer = CInt(Session.Scalar("select count(*) from Setup_VAT_Exchange_Rate where Delete_Flag='0'"))
            vat.DTP_Date_From.Value = Today.AddYears(5)
            vat.DTP_Date_To.Value = Today.AddYears(5)
            vat.T_Rate.Text = "89 500" ' not a number: the insert fails, and left the connection open for the next save
            Assert.ThrowsAny(Of Exception)(Sub() vat.B_Load.PerformClick())
            vat.T_Rate.Text = "89500"
            vat.B_Load.PerformClick()
            Assert.Equal(before + 1, CInt(Session.Scalar("select count(*) from Setup_VAT_Exchange_Rate where Delete_Flag='0'")))
            vat.T_Rate.Text = "90000"
            vat.B_Load.PerformClick()
            Assert.Contains("Exchange Rate Already Exists at this date Range !", d.Shown)
            Assert.Equal(before + 1, CInt(Session.Scalar("select count(*) from Setup_VAT_Exchange_Rate where Delete_Flag='0'")))
            vat.Dispose()
            main.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' Daily rates: Update saves a new Exchange_Rates row from the boxes and closes; opened again, the form shows
    ''' the platinum buying and selling prices as saved (its load once put each into the other's box).
    ''' </summary>
    <Fact>
    Public Sub daily_rates_saved_and_shown_again_as_saved()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim rates As Frm_Setup_Exchange_Rates = MainWindow.Opened(Sub() main.DailyRatesToolStripMenuItem.PerformClick()).OfType(Of Frm_Setup_Exchange_Rates).Single()
            Dim ounce As String = rates.T_Gold_Ounce_Price.Text
            rates.T_Gold_Ounce_Price.Text = "." ' a price begun with its decimal point (threw in TextChanged)
            rates.T_Gold_Ounce_Price.Text = ounce
            rates.T_Platinum_Ounce_Price.Text = "1000"
            rates.T_Platinum_Buying_Price.Text = "30.5"
            rates.T_Platinum_Selling_Price.Text = "35.5"
            rates.Button2.PerformClick()
            Dialogs.Pump(200)
            Assert.False(rates.Visible)
            Dim row As DataRow = Session.Table("select top 1 ID, Platinum_Buying, Platinum_Selling from Exchange_Rates order by ID desc").Rows(0)
            Try
                Assert.Equal({30.5D, 35.5D}, {CDec(row("Platinum_Buying")), CDec(row("Platinum_Selling"))})
                rates = MainWindow.Opened(Sub() main.DailyRatesToolStripMenuItem.PerformClick()).OfType(Of Frm_Setup_Exchange_Rates).Single()
                Assert.Equal({30.5D, 35.5D}, {CDec(rates.T_Platinum_Buying_Price.Text), CDec(rates.T_Platinum_Selling_Price.Text)})
                rates.Dispose()
            Finally
                Session.Table("delete from Exchange_Rates where ID=@p0", row("ID")) ' the other tests price with the seed's rates
                main.Load_Gold_Rates()
                main.Hide()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Profiles (Setup>Profiles Management): the form lists the profiles when it is shown; a new profile is created
    ''' by name, chosen, given a switch and saved; Save again, with the list loaded again and no profile chosen, asks for
    ''' one (Mono's combo still showed "Admin", and Save threw at SelectedItem("ID")); chosen again, its
    ''' switches load as saved.
    ''' </summary>
    <Fact>
    Public Sub profile_listed_created_and_its_switches_saved()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim profiles As Frm_Setup_Profile_Access_Details = MainWindow.Opened(Sub() main.ProfilesManagementToolStripMenuItem.PerformClick()).OfType(Of Frm_Setup_Profile_Access_Details).Single()
            Dim names As Func(Of List(Of String)) = Function() profiles.CB_Profile_Name.Items.Cast(Of DataRowView).Select(Function(r) r("Profile_Name").ToString).ToList()
            Assert.Contains("Sales", names())
            Dim name As String = "T1P" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper
            profiles.CB_Profile_Name.Text = name
            Session.Click(profiles.B_New)
            Assert.Contains("Entry successfully Saved", d.Shown)
            profiles.CB_Profile_Name.SelectedIndex = names().IndexOf(name)
            profiles.OP_Sales.Checked = True
            Session.Click(profiles.B_Save)
            Dialogs.Pump(100)
            Dim id As Object = Session.Scalar("select ID from Profiles where Profile_Name=@p0", name)
            Assert.Equal("ON", CStr(Session.Scalar("select OP_Sales from Profile_Access_Details where P_ID=@p0", id)).Trim)
            d.Shown.Clear()
            Session.Click(profiles.B_Save) ' the list was loaded again with no profile chosen
            Assert.Equal({"Profile Selection is mandatory"}, d.Shown.ToArray())
            profiles.CB_Profile_Name.SelectedIndex = names().IndexOf("Sales")
            profiles.CB_Profile_Name.SelectedIndex = names().IndexOf(name)
            Assert.True(profiles.OP_Sales.Checked)
            Assert.False(profiles.Setup.Checked)
            profiles.Dispose()
            main.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' Warehouses: Update refuses to rename a warehouse to another active warehouse's name (the rename was saved and
    ''' carried into every table that stores warehouses by name, merging the two warehouses' records).
    ''' </summary>
    <Fact>
    Public Sub warehouse_not_renamed_to_another_warehouses_name()
        Login()
        Dim first As String = Unique("T1WH"), second As String = Unique("T1WH")
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim wh As New Frm_Setup_Inventory_Warehouses()
            Assert.Empty(OpenForm(wh))
            For Each name As String In {first, second}
                wh.T_Warehouse.Text = name
                wh.B_Add.PerformClick()
            Next
            Dim row As Integer = wh.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) If(r.Cells("Warehouse").Value, "").ToString = second).Index
            wh.DG.Rows(row).Selected = True
            StockSteps.Raise(wh, "DG_CellContentClick_1", New DataGridViewCellEventArgs(0, row))
            wh.T_Warehouse.Text = first
            wh.B_Update.PerformClick()
            wh.Close()
            Assert.Contains("Warehouse Already Exists!", d.Shown)
        End Using
        Assert.Equal(1, CInt(Scalar("select count(*) from Setup_Warehouses where Warehouse=@p0", second)))
        Table("delete from Setup_Warehouses where Warehouse in (@p0, @p1)", first, second) ' the other tests list the seed's warehouses
    End Sub

    ''' <summary>
    ''' Setup lists (Source, Size, Inventory Settings' Size, Shape and Description, Employees, Stone Names): Update refuses to rename
    ''' an entry onto another entry's name (the rename was saved; entries matched by name were then renamed and deleted together).
    ''' </summary>
    <Fact>
    Public Sub list_entry_not_renamed_onto_another_entrys_name()
        Login()
        Dim lists As (f As Form, box As String, table As String, column As String)() = {
            (New Frm_Setup_Source(), "T_Source", "Setup_Source", "Source"), (New Frm_Setup_Size(), "T_Size", "Setup_Size", "Item_Size"),
            (New Frm_Setup_Settings_Item_Size(), "T_Size", "Setup_Setting_Size", "Item_Size"),
            (New Frm_Setup_Settings_Item_Shape(), "T_Shape", "Setup_Setting_Shape", "Shape"),
            (New Frm_Setup_Settings_Item_Description(), "T_Description", "Setup_Setting_Description", "Description"),
            (New Frm_Setup_Settings_Employees(), "T_Employee", "Setup_Employee", "Employee"),
            (New Frm_Setup_Stone_Names(), "T_Name", "Setup_Stone_Names", "Name")}
        Dim kept As New List(Of Integer)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            For Each l In lists
                Dim first As String = Unique("T1L"), second As String = Unique("T1L")
                Dim find As Func(Of String, Control) = Function(name) l.f.Controls.Find(name, True)(0)
                Dim dg As DataGridView = CType(find("DG"), DataGridView)
                Assert.Empty(OpenForm(l.f))
                For Each name As String In {first, second}
                    find(l.box).Text = name
                    CType(find("Button1"), Button).PerformClick()
                Next
                Dim row As Integer = dg.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells.Cast(Of DataGridViewCell).Any(Function(c) If(c.Value, "").ToString = second)).Index
                dg.ClearSelection()
                dg.Rows(row).Selected = True
                ClickCellContent(dg, 0, row)
                find(l.box).Text = first
                CType(find("B_Update"), Button).PerformClick()
                l.f.Close()
                kept.Add(CInt(Scalar($"select count(*) from {l.table} where {l.column}=@p0", second)))
                Table($"delete from {l.table} where {l.column} in (@p0, @p1)", first, second)
            Next
        End Using
        Assert.Equal({1, 1, 1, 1, 1, 1, 1}, kept)
    End Sub

    ''' <summary>
    ''' Card types (Setup > Card Types): an add that fails (a rate of only ".") shows its error and the next add is
    ''' saved (the connection was left open, so every later save failed unseen); a second card type added with no account
    ''' picked is refused (it took the first one's account), and saved once the same account is picked again.
    ''' </summary>
    <Fact>
    Public Sub card_type_is_saved_with_the_account_picked_for_it()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim account As String = Session.Unique("CARD ACCOUNT"), first As String = Session.Unique("CARD"), second As String = Session.Unique("CARD")
            Dim id As Object = Session.Scalar("insert into Setup_Accounts (Account, Balance, Delete_Flag) values (@p0, '0', '0'); select scope_identity()", account)
            Dim cards As Frm_Setup_Cards_Type = MainWindow.Opened(Sub() main.CardTypesToolStripMenuItem.PerformClick()).OfType(Of Frm_Setup_Cards_Type).Single()
            Dim add As Action(Of String, String) = Sub(name, rate)
                                                       cards.T_Card_Type.Text = name
                                                       cards.T_Rate.Text = rate
                                                       cards.Button1.PerformClick()
                                                   End Sub
            StockSteps.Choose(cards.CB_Account, account)
            add(first, ".")
            Assert.Contains(d.Shown, Function(m) m.Contains("converting"))
            add(first, "2")
            add(second, "3")
            Assert.Equal("Account is mandatory", d.Shown.Last)
            StockSteps.Choose(cards.CB_Account, account)
            add(second, "3")
            Assert.Equal(2, CInt(Session.Scalar("select count(*) from Setup_Cards_Type where Card_Type in (@p0, @p1) and A_ID=@p2", first, second, id)))
            cards.Dispose()
            main.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' Manufacturing > Workers (the operations look a worker up by name): a name two active rows already share is not
    ''' added a third time, and a worker is not renamed onto another active worker's name.
    ''' </summary>
    <Fact>
    Public Sub Worker_not_added_or_renamed_onto_an_active_name()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim workers As Frm_Setup_Manufacturing_Workers = MainWindow.Opened(Sub() main.WorkersToolStripMenuItem.PerformClick()).OfType(Of Frm_Setup_Manufacturing_Workers).Single()
            Dim name As String = Session.Unique("T1WK")
            Dim count As Func(Of String, Integer) = Function(n) CInt(Session.Scalar("select count(*) from Setup_Workers where Worker=@p0 and Delete_Flag='0'", n))
            Session.Table("insert into Setup_Workers (Worker, Delete_Flag) values (@p0, '0'); insert into Setup_Workers (Worker, Delete_Flag) values (@p0, '0')", name)
            workers.T_Worker.Text = name
            workers.Button1.PerformClick()
            Assert.Equal(2, count(name))
            workers.T_Worker.Text = name & "B"
            workers.Button1.PerformClick()
            Dim row As Integer = workers.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) If(r.Cells("Worker").Value, "").ToString = name & "B").Index
            workers.DG.ClearSelection()
            workers.DG.Rows(row).Selected = True
            StockSteps.Raise(workers, "DG_CellContentClick", New DataGridViewCellEventArgs(0, row))
            workers.T_Worker.Text = name
            workers.B_Update.PerformClick()
            Assert.Equal({2, 1}, {count(name), count(name & "B")})
            workers.Dispose()
            main.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' Production services supplier mapping: a supplier's name typed letter by letter stays in its box and maps the
    ''' service type; a type already holding two active links (Update can make them) is refused like one holding one.
    ''' </summary>
    <Fact>
    Public Sub production_service_mapped_to_a_typed_supplier_once()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim supplier As String = Session.Unique("T1SUP")
            Dim id As String = StockSteps.NewSupplier(supplier)
            Dim type As String = Session.Unique("T1SRV")
            Dim map As Frm_Setup_Production_Services_Supplier_Mapping = MainWindow.Opened(Sub() main.ProductionServicesSupplierMappingToolStripMenuItem1.PerformClick()).OfType(Of Frm_Setup_Production_Services_Supplier_Mapping).Single()
            Dim add As Action = Sub()
                                    map.CB_Type_Of_Service.Text = type
                                    For Each c As Char In supplier
                                        map.CB_Supplier.Text &= c
                                    Next
                                    Assert.Equal(supplier, map.CB_Supplier.Text)
                                    map.Button1.PerformClick()
                                End Sub
            add()
            Assert.Contains("Entry successfully Saved", d.Shown)
            Assert.Equal(CDec(id), CDec(Session.Scalar("select S_ID from Setup_Production_Services_Mapping where Service_Type=@p0 and Delete_Flag='0'", type)))
            Session.Table("insert into Setup_Production_Services_Mapping (Service_Type, S_ID, Delete_Flag) values (@p0, @p1, '0')", type, id)
            add()
            Assert.Contains("Combination Already Exists!", d.Shown)
            Assert.Equal(2, CInt(Session.Scalar("select count(*) from Setup_Production_Services_Mapping where Service_Type=@p0 and Delete_Flag='0'", type)))
            map.Dispose()
            main.Hide()
        End Using
    End Sub
End Class
