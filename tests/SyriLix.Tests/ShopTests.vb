Imports System.Net
Imports Newtonsoft.Json.Linq

''' <summary>The online orders lists; the wholesale portal's orders; the Shopify sync against the web shop stand-in the fixture starts on 127.0.0.1:15443.</summary>
<Collection("Program")>
Public Class ShopTests
    Private Const Shop As String = "127.0.0.1:15443"

    ''' <summary>Points the website setting at the stand-in (Shopify, or WooCommerce at its URL; any key) and has Frm_Main read it again.</summary>
    Private Shared Sub UseShop(Optional kind As String = "SHOPIFY", Optional url As String = Shop)
        Scalar("update VELTENIX_CONFIG set Website_Integration='1', Website_Integration_Type=@p0, Website_Integration_key='key', Website_Integration_Secret='secret', Website_Integration_URL=@p1", kind, url)
        Login()
        Forms.Frm_Main.Load_VELTENIX_Config()
        ' In this test host under Mono, HttpUtility (RestSharp encodes query strings with it) reads the web configuration
        ' on first use, which takes ConfigurationManager over and leaves AppSettings empty (the program run on its own keeps
        ' them); an encoder set beforehand keeps it from doing so.
        Type.GetType("System.Web.Util.HttpEncoder, System.Web, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a") _
            .GetProperty("Current").SetValue(Nothing, Activator.CreateInstance(Type.GetType("System.Web.Util.HttpEncoder, System.Web, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")))
    End Sub

    ''' <summary>A call to the shop as its customer (or as anyone reading it) would make.</summary>
    Private Shared Function Call_Shop(method As String, path As String, Optional body As JObject = Nothing, Optional api As String = "admin/api/2024-01") As JObject
        Using web As New WebClient()
            web.Headers(HttpRequestHeader.ContentType) = "application/json"
            Dim url As String = $"https://{Shop}/{api}/{path}"
            Return JObject.Parse(If(body Is Nothing, web.DownloadString(url), web.UploadString(url, method, body.ToString())))
        End Using
    End Function

    ''' <summary>The user clicks the order's Select button in Fetch Orders' list: its lines are fetched into DG_Details.</summary>
    Private Shared Function Pick(fetch As Frm_Shopfiy_Fetch_Orders, orderId As String) As DataGridViewRow
        Dim row As DataGridViewRow = fetch.DG_Main.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(1).Value?.ToString = orderId)
        row.Selected = True
        ClickCellContent(fetch.DG_Main, 0, row.Index)
        Dialogs.Pump()
        Return row
    End Function

    ''' <summary>
    ''' An item pushed from stock becomes a product of the shop, with its ids kept on the item; an order a customer
    ''' places for it is listed by Fetch Orders, pushed to the online orders, and imported and closed as a sale of that item (a new client, the shop's order id on
    ''' the order), after which the list shows it Processed and importing it again adds nothing.
    ''' </summary>
    <Fact>
    Public Sub pushed_item_sold_on_the_shop_is_fetched_as_a_sale_once()
        UseShop()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim barcode As String = Intake(d, "2")
            Dim itemId As String = Scalar("select ID from Inventory where Barcode=@p0", barcode).ToString
            Dim push As Frm_Shopify_Push_Product = Forms.Frm_Shopify_Push_Product
            push.Inventory_ID = itemId ' as the production order's Post_Shopify fills it
            push.T_Product_Title.Text = "Ring " & barcode
            push.T_SKU.Text = barcode
            push.T_Selling_Price.Text = "150"
            push.Show()
            Dialogs.Pump()
            d.Shown.Clear()
            push.B_Push.PerformClick()
            Dialogs.Pump()
            Assert.Equal({"Product successfully published"}, d.Shown)
            Dim item As DataRow = Table("select Shopify_Post, Shopify_Product_ID, Shopify_Variant_ID from Inventory where ID=@p0", itemId).Rows(0)
            Dim product As JObject = Call_Shop("GET", $"products/{item("Shopify_Product_ID")}.json")("product")
            Assert.Equal("Ring " & barcode, product("title").ToString)
            Assert.Equal(item("Shopify_Variant_ID").ToString, product("variants")(0)("id").ToString)
            Assert.Equal(barcode, product("variants")(0)("sku").ToString)

            Dim email As String = Unique("buyer").Replace(" ", "") & "@example.com"
            Dim order As JObject = Call_Shop("POST", "orders.json", New JObject From {{"order", New JObject From {
                {"line_items", New JArray(New JObject From {{"variant_id", product("variants")(0)("id")}, {"quantity", 1}})},
                {"customer", New JObject From {{"first_name", "Web"}, {"last_name", "Buyer"}, {"email", email}}},
                {"shipping_lines", New JArray(New JObject From {{"price", "7.00"}})},
                {"payment_gateway_names", New JArray("manual")}}}})("order")

            Dim fetch As Frm_Shopfiy_Fetch_Orders = Forms.Frm_Shopfiy_Fetch_Orders
            fetch.Show()
            Dialogs.Pump()
            fetch.B_Push.PerformClick() ' View: today's orders, the pickers' default
            Dialogs.Pump()
            Assert.Equal("Pending", Pick(fetch, order("id").ToString).Cells("status").Value)
            Assert.Equal(barcode, fetch.DG_Details.Rows(0).Cells("productsku").Value)
            ' Push To Online Orders: an online order of the line (150, under 200: delivery 4), opened from the online orders list.
            NoErrors(Sub() Click(fetch.B_Push_Online_Orders))
            Assert.Equal(154D, CDec(Scalar("select Total from Online_Order_Main where Website_Order_Number=@p0 and Delete_Flag='0'", order("id").ToString)))
            Dim online As Frm_Operations_Online_Order = Application.OpenForms.OfType(Of Frm_Operations_Online_Order).Single()
            Assert.Equal("Web Buyer", online.T_Client_Name.Text)
            online.Close()
            Forms.Frm_Lookup_Online_Orders.Close()
            d.Shown.Clear()
            NoErrors(Sub() fetch.B_IMPORT_SELECTED.PerformClick())
            Assert.Contains("Import Completed!", d.Shown)
            Dim sale As DataRow = Table("select ID, O_ID, C_ID from Order_Main where Shopify_Order_Id=@p0 and Delete_Flag='0'", order("id").ToString).Rows(0)
            Assert.Equal(email, Scalar("select Email from Clients where ID=@p0", sale("C_ID")).ToString)
            Assert.Equal(150D, CDec(Scalar("select Final_Price from Order_Details where O_ID=@p0 and Barcode=@p1 and Delete_Flag='0'", sale("O_ID"), barcode)))
            Assert.Equal(0D, CDec(Scalar("select Qty from Inventory where ID=@p0", itemId)))
            Assert.Equal("1", Scalar("select O_Status from Order_Main where ID=@p0", sale("ID")).ToString.Trim)

            Assert.Equal("Processed", Pick(fetch, order("id").ToString).Cells("status").Value)
            fetch.B_IMPORT_SELECTED.PerformClick()
            Dialogs.Pump()
            Assert.Equal(1, CInt(Scalar("select count(*) from Order_Main where Shopify_Order_Id=@p0 and Delete_Flag='0'", order("id").ToString)))
            fetch.Close()
        End Using
    End Sub
    ''' <summary>
    ''' An order for a second variant of an item's product, made the item's by Diamonds Maintenance's ADD MULTIPLE
    ''' VARIANTS, is imported as a sale of that item at the variant's price (the variants' look-up gave no warehouse, which
    ''' the import reads: it threw and sold nothing).
    ''' </summary>
    <Fact>
    Public Sub order_of_an_additional_variant_is_sold_as_its_item()
        UseShop()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim barcode As String = Intake(d, "2")
            Dim itemId As String = Scalar("select ID from Inventory where Barcode=@p0", barcode).ToString
            Dim variants As JToken = Call_Shop("POST", "products.json", New JObject From {{"product", New JObject From {{"title", "Ring " & barcode}, {"variants", New JArray(
                New JObject From {{"title", "Size 7"}, {"sku", barcode}, {"price", "150.00"}}, New JObject From {{"title", "Size 8"}, {"price", "160.00"}})}}}})("product")("variants")
            Scalar("update Inventory set Shopify_Product_ID=@p0, Shopify_Variant_ID=@p1 where ID=@p2", variants(0)("product_id").ToString, variants(0)("id").ToString, itemId)
            Dim more As Frm_Shopify_Multiple_Variants = Forms.Frm_Shopify_Multiple_Variants
            more.Stock_ID = itemId ' as Diamonds Maintenance's ADD MULTIPLE VARIANTS fills it for the item
            more.Barcode = barcode
            more.T_PRODUCT_ID.Text = variants(0)("product_id").ToString
            more.Show()
            Dialogs.Pump()
            more.T_Variant_ID.Text = variants(1)("id").ToString
            more.B_Add.PerformClick()
            more.Close()
            Dim order As JObject = Call_Shop("POST", "orders.json", New JObject From {{"order", New JObject From {
                {"line_items", New JArray(New JObject From {{"variant_id", variants(1)("id")}, {"quantity", 1}})},
                {"customer", New JObject From {{"first_name", "Size"}, {"last_name", "Eight"}, {"email", Unique("eight").Replace(" ", "") & "@example.com"}}}}}})("order")
            Dim fetch As Frm_Shopfiy_Fetch_Orders = Forms.Frm_Shopfiy_Fetch_Orders
            fetch.Show()
            Dialogs.Pump()
            fetch.B_Push.PerformClick()
            Dialogs.Pump()
            Pick(fetch, order("id").ToString)
            d.Shown.Clear()
            NoErrors(Sub() fetch.B_IMPORT_SELECTED.PerformClick())
            Assert.Contains("Import Completed!", d.Shown)
            Dim sale As Object = Scalar("select O_ID from Order_Main where Shopify_Order_Id=@p0 and Delete_Flag='0'", order("id").ToString)
            Assert.Equal(160D, CDec(Scalar("select Final_Price from Order_Details where O_ID=@p0 and Barcode=@p1 and Delete_Flag='0'", sale, barcode)))
            Assert.Equal(0D, CDec(Scalar("select Qty from Inventory where ID=@p0", itemId)))
            fetch.Close()
        End Using
    End Sub
    ''' <summary>
    ''' On WooCommerce: an order for a product variation that an item is mapped to is listed by Fetch Orders with its
    ''' line (through the product's variations) and imported as a closed sale of that item in its warehouse (the
    ''' order's was left empty), named by its order id; the sales viewer shows it with its line.
    ''' </summary>
    <Fact>
    Public Sub woocommerce_order_is_fetched_as_a_sale()
        UseShop("WOOCOMMERCE", "https://" & Shop)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim barcode As String = Intake(d, "2")
            Dim product As JObject = Call_Shop("POST", "products", New JObject From {{"name", "Ring " & barcode}, {"regular_price", "120"}}, "wp-json/wc/v3")
            Dim variation As JObject = Call_Shop("POST", $"products/{product("id")}/variations", New JObject From {{"sku", barcode}, {"regular_price", "120"}, {"description", "18K"}}, "wp-json/wc/v3")
            ' The item's shop ids, as Set Items Mapping keeps them.
            Scalar("update Inventory set Shopify_Product_ID=@p1, Shopify_Variant_ID=@p2 where Barcode=@p0", barcode, product("id").ToString, variation("id").ToString)
            Dim email As String = Unique("woo").Replace(" ", "") & "@example.com"
            Dim order As JObject = Call_Shop("POST", "orders", New JObject From {
                {"line_items", New JArray(New JObject From {{"product_id", product("id")}, {"variation_id", variation("id")}, {"quantity", 1}})},
                {"billing", New JObject From {{"first_name", "Woo"}, {"last_name", "Buyer"}, {"email", email}}},
                {"payment_method_title", "Cash"}}, "wp-json/wc/v3")
            ' The item stands in a second warehouse of the user's (as Frm_Main's Load lists those the user is given).
            Dim warehouse As String = Unique("WEB")
            Forms.Frm_Main.ds_User_Warehouses.Rows.Add(Scalar("insert into Setup_Warehouses (Warehouse, Account_USD, Account_Cheques, Delete_Flag, Account_Secondary, Default_Rate, Currency_Label) values (@p0, 0, 0, '0', 0, 1, ''); select scope_identity()", warehouse), warehouse)
            Scalar("update Inventory set Warehouse=@p0 where Barcode=@p1", warehouse, barcode)

            Dim fetch As Frm_Shopfiy_Fetch_Orders = Forms.Frm_Shopfiy_Fetch_Orders
            fetch.Show()
            Dialogs.Pump()
            fetch.B_Push.PerformClick()
            Dialogs.Pump()
            Pick(fetch, order("id").ToString)
            Assert.Equal("18K", fetch.DG_Details.Rows(0).Cells("variant").Value)
            d.Shown.Clear()
            NoErrors(Sub() fetch.B_IMPORT_SELECTED.PerformClick())
            Dim sale As DataRow = Table("select O_ID, C_ID, O_Status, Shopify_Order_Name, Warehouse from Order_Main where Shopify_Order_Id=@p0 and Delete_Flag='0'", order("id").ToString).Rows(0)
            Assert.Equal(email, Scalar("select Email from Clients where ID=@p0", sale("C_ID")).ToString)
            Assert.Equal(order("id").ToString, sale("Shopify_Order_Name").ToString) ' as Import All names it (not the shipping fee of the list's column 11)
            Assert.Equal(120D, CDec(Scalar("select Final_Price from Order_Details where O_ID=@p0 and Barcode=@p1 and Delete_Flag='0'", sale("O_ID"), barcode)))
            Assert.Equal("1", sale("O_Status").ToString.Trim)
            Assert.Equal(warehouse, sale("Warehouse").ToString) ' sold in the item's warehouse (Website Sell To Source Warehouse)
            fetch.Close()
            ' The sales viewer lists the order too and shows its line when its Select is clicked.
            Dim viewer As Frm_Shopify_Viewer = Forms.Frm_Shopify_Viewer
            viewer.Show()
            Dialogs.Pump()
            Click(viewer.B_Push)
            Dim listed As DataGridViewRow = viewer.DG_Main.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(1).Value?.ToString = order("id").ToString)
            listed.Selected = True
            viewer.DG_Main.CurrentCell = listed.Cells(0)
            ClickCellContent(viewer.DG_Main, 0, listed.Index)
            Assert.Equal("18K", viewer.DG_Details.Rows(0).Cells("variant").Value)
            viewer.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Product listing: a shop product's SKU maps it onto the item with that barcode (Update ID by SKU); the item's
    ''' fixed selling price is listed beside the shop's price and pushed to the shop's variant, then to the whole product
    ''' (the pushes once sent the listed "/id", which the shop does not know).
    ''' </summary>
    <Fact>
    Public Sub listing_maps_an_item_by_sku_and_pushes_its_price()
        UseShop()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim barcode As String = Intake(d, "2")
            Dim product As JObject = Call_Shop("POST", "products.json", New JObject From {{"product", New JObject From {
                {"title", "Ring " & barcode}, {"status", "active"}, {"variants", New JArray(New JObject From {{"sku", barcode}, {"price", "120"}})}}}})("product")
            Dim listing As Frm_Shopify_Product_Listing = Forms.Frm_Shopify_Product_Listing
            listing.Show()
            Dialogs.Pump()
            listing.CB_ALL_DATES.Checked = True
            Click(listing.B_Push)
            listing.CB_Skipped_Mapped_Items.Checked = False
            Click(listing.B_Update)
            Dim item As DataRow = Table("select ID, Shopify_Product_ID, Shopify_Variant_ID from Inventory where Barcode=@p0", barcode).Rows(0)
            Assert.Equal(product("id").ToString, item("Shopify_Product_ID").ToString)
            Assert.Equal(product("variants")(0)("id").ToString, item("Shopify_Variant_ID").ToString)
            Scalar("update Inventory set Fixed_Selling_Price='1', T_Total_Selling=175 where ID=@p0", item("ID"))
            Click(listing.Button3)
            Assert.Equal(175D, CDec(listing.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("sku").Value.ToString = barcode).Cells("system_price").Value))
            d.Shown.Clear()
            Click(listing.Button2)
            Assert.Equal({"Update done."}, d.Shown)
            Assert.Equal(175D, CDec(Call_Shop("GET", $"products/{product("id")}.json")("product")("variants")(0)("price")))
            ' Update Selling Price On Website With Product ID sets it on every variant of the product.
            Scalar("update Inventory set T_Total_Selling=180 where ID=@p0", item("ID"))
            Click(listing.Button3)
            Click(listing.Button5)
            Assert.Equal(180D, CDec(Call_Shop("GET", $"products/{product("id")}.json")("product")("variants")(0)("price")))
            listing.Close()
        End Using
    End Sub

    ''' <summary>With the shop's quantity kept in step: a piece sold in Sales New whose item knows only its shop product (no variant id) sets that product's quantity to the stock left (the empty variant id was sent and nothing was set).</summary>
    <Fact>
    Public Sub piece_sold_by_product_id_sets_the_shops_quantity()
        UseShop()
        Dim client As String = Unique("SHOP QTY")
        NewClient(client, "0")
        Dim sync As String = Forms.Frm_Main.Sync_Website_Qty
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim barcode As String = Intake(d, "2")
            Dim product As JObject = Call_Shop("POST", "products.json", New JObject From {{"product", New JObject From {{"title", "Ring " & barcode}, {"variants", New JArray(New JObject From {{"sku", barcode}})}}}})("product")
            Call_Shop("POST", "inventory_levels/set.json", New JObject From {{"inventory_item_id", product("variants")(0)("inventory_item_id")}, {"location_id", Call_Shop("GET", "locations.json")("locations")(0)("id")}, {"available", 1}})
            Scalar("update Inventory set Shopify_Product_ID=@p0, Shopify_Variant_ID='' where Barcode=@p1", product("id").ToString, barcode)
            Forms.Frm_Main.Sync_Website_Qty = "1"
            Try
                SellForCash(d, client, barcode, False)
            Finally
                Forms.Frm_Main.Sync_Website_Qty = sync
            End Try
            Assert.Equal(0, CInt(Call_Shop("GET", $"variants/{product("variants")(0)("id")}.json")("variant")("inventory_quantity")))
        End Using
    End Sub

    ''' <summary>A click on an order's Select in the wholesale (Torrinia) orders list: the order opens on the details tab.</summary>
    Private Shared Sub OpenOrder(orders As Frm_Operations_Torrinia_Online_Integration, orderId As String)
        Dim row As DataGridViewRow = orders.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("Order#").Value?.ToString = orderId)
        orders.DG.ClearSelection()
        row.Selected = True
        ClickCellContent(orders.DG, 0, row.Index)
    End Sub

    ''' <summary>
    ''' A wholesale client given online access (a portal user) places an order on the portal (second database, here
    ''' the same one); the wholesale orders screen lists it under New by the user's name, opens it with its lines, saves
    ''' changed details, and moves it to OnGoing and then Finished, each list showing it under its new status.
    ''' </summary>
    <Fact>
    Public Sub portal_order_listed_updated_and_finished()
        Login()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim client As String = Unique("B2B")
            Dim clientId As String = NewClient(client, "0")
            Dim access As Frm_Operations_Torrinia_Clients_Online_Access = Forms.Frm_Operations_Torrinia_Clients_Online_Access
            access.T_ID.Text = clientId ' as the client profile's Online Access button fills it
            access.T_Name.Text = client
            access.Show()
            Dialogs.Pump()
            access.T_USER.Text = Unique("portal").Replace(" ", "")
            access.T_PASSWORD.Text = "secret"
            Click(access.B_Save)
            Assert.Contains("User Created Successfully", d.Shown)
            access.Close()
            Dim order As String = Scalar("insert into Order_Main (Client_ID, Entry_Date, Deadline_Date, Category, Quantity, Collection, Gold_Color, Size, Remarks, Status) values (@p0, @p1, @p1, 'RINGS', '2', 'BRIDAL', 'Yellow', '7', 'rush', 'New'); select scope_identity()", clientId, Now).ToString
            Scalar("insert into Order_Details (Order_Number, Type, Quantity, Notes) values (@p0, 'Engraving', '1', 'initials')", order)

            Dim kept As String = Forms.Frm_Main.Business_Name
            Forms.Frm_Main.Business_Name = "Contoso Gems Boutique" ' the one business whose WHOLESALE button opens these orders
            Click(Forms.Frm_Main.B_WholeSale)
            Forms.Frm_Main.Business_Name = kept
            Dim orders As Frm_Operations_Torrinia_Online_Integration = Application.OpenForms.OfType(Of Frm_Operations_Torrinia_Online_Integration).Single()
            Choose(orders.CB_S_STATUS, "New")
            orders.T_S_Name_Mobile.Text = client
            NoErrors(Sub() Click(orders.B_SEARCH))
            NoErrors(Sub() OpenOrder(orders, order))
            Assert.Equal(client, orders.T_Name.Text)
            Assert.Equal("BRIDAL", orders.T_COLLECTION.Text)
            Assert.Equal("initials", orders.DG_Details.Rows(0).Cells("Notes").Value)
            orders.T_Remarks.Text = "rush, gift box"
            NoErrors(Sub() Click(orders.B_Update_Details))
            Assert.Equal("rush, gift box", Scalar("select Remarks from Order_Main where ID=@p0", order))
            OpenOrder(orders, order)
            NoErrors(Sub() Click(orders.Button4)) ' OnGoing
            Choose(orders.CB_S_STATUS, "OnGoing")
            Click(orders.B_SEARCH)
            OpenOrder(orders, order)
            Assert.False(orders.B_MOVE_TO_PRODUCTION.Visible)
            NoErrors(Sub() Click(orders.B_FINALIZE_ORDER))
            Choose(orders.CB_S_STATUS, "Finished")
            Click(orders.B_SEARCH)
            Assert.Contains(orders.DG.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells("Order#").Value?.ToString = order)
            Assert.Equal("Finished", Scalar("select Status from Order_Main where ID=@p0", order))
            orders.Close()
            ' The portal's database is this one here: its order would look like an unfinished sale to the tests after this one.
            Scalar("delete from Order_Details where Order_Number=@p0; delete from Order_Main where ID=@p0", order)
        End Using
    End Sub

    ''' <summary>
    ''' Move To Production: a portal order with its picture (kept as base64 text) opens with the picture and becomes a
    ''' pending production order of its client (the picture, the order's details in its description); the order is OnGoing.
    ''' An order without a picture, opened next, shows none and becomes a production order without one. The list page shows
    ''' when the screen opens and after each move, the details page when an order is opened.
    ''' </summary>
    <Fact>
    Public Sub portal_orders_moved_to_production_with_their_picture_or_none()
        Login()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim clientId As String = NewClient(Unique("B2B"), "0")
            Dim picture As Byte()
            Using bmp As New Drawing.Bitmap(20, 20), ms As New IO.MemoryStream()
                bmp.Save(ms, Drawing.Imaging.ImageFormat.Png)
                picture = ms.ToArray()
            End Using
            Dim order As String = Scalar("insert into Order_Main (Client_ID, Entry_Date, Deadline_Date, Category, Quantity, Collection, Gold_Color, Size, Remarks, Status, Image) values (@p0, @p1, @p1, 'RINGS', '2', 'BRIDAL', 'Yellow', '7', 'rush', 'New', @p2); select scope_identity()", clientId, Now, Convert.ToBase64String(picture)).ToString
            Dim bare As String = Scalar("insert into Order_Main (Client_ID, Entry_Date, Deadline_Date, Category, Quantity, Collection, Gold_Color, Size, Remarks, Status) values (@p0, @p1, @p1, 'RINGS', '1', 'PLAIN', 'White', '6', 'none', 'New'); select scope_identity()", clientId, Now).ToString
            Dim orders As New Frm_Operations_Torrinia_Online_Integration
            orders.Show()
            Dialogs.Pump()
            Assert.True(orders.TP1.Visible)
            Choose(orders.CB_S_STATUS, "New")
            Click(orders.B_SEARCH)
            OpenOrder(orders, order)
            Assert.True(orders.TP3.Visible)
            Assert.NotNull(orders.PB1.BackgroundImage)
            NoErrors(Sub() Click(orders.B_MOVE_TO_PRODUCTION))
            Assert.True(orders.TP1.Visible)
            Assert.Equal("OnGoing", Scalar("select Status from Order_Main where ID=@p0", order))
            Dim production As DataRow = Table("select C_ID, Qty, Product, Status, Image_DB from Production_Order where Description=@p0", $"ORDER# {order} BRIDAL Yellow 7  rush").Rows(0)
            Assert.Equal(clientId, production("C_ID").ToString)
            Assert.Equal("Pending", production("Status").ToString)
            Assert.NotEmpty(CType(production("Image_DB"), Byte()))
            OpenOrder(orders, bare)
            Assert.Null(orders.PB1.BackgroundImage)
            NoErrors(Sub() Click(orders.B_MOVE_TO_PRODUCTION))
            Assert.Equal("OnGoing", Scalar("select Status from Order_Main where ID=@p0", bare))
            Assert.Equal(DBNull.Value, Scalar("select Image_DB from Production_Order where Description=@p0", $"ORDER# {bare} PLAIN White 6  none"))
            orders.Close()
            Scalar("delete from Order_Main where ID in (@p0, @p1)", order, bare)
        End Using
    End Sub

    ''' <summary>
    ''' An online order delivered by DHL takes the charge typed for it (asked for when blank), 10, and keeps it as two items
    ''' of 150 and 30 are added (total 190, saved on the order); opened again from the online orders list it shows that charge.
    ''' </summary>
    <Fact>
    Public Sub dhl_order_keeps_its_typed_charge()
        Login()
        Dim client As String = Unique("DHL CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs
            Dim list As Frm_Lookup_Online_Orders = Forms.Frm_Lookup_Online_Orders
            Dim oo As Frm_Operations_Online_Order = NewOnlineOrder(client)
            Choose(oo.CB_Payment_Method, "COD")
            Choose(oo.CB_DeliveredBy, "DHL")
            Choose(oo.CB_Status, "New")
            oo.B_Create_Order.PerformClick()
            Assert.Equal({"Delivery Charge is Mandatory!"}, d.Shown)
            oo.T_Delivery_Charge.Text = "10"
            NoErrors(Sub() oo.B_Create_Order.PerformClick())
            Dim order As String = oo.T_Order_Number.Text
            For Each price As String In {"150", "30"}
                Choose(oo.CB_Type, "New")
                oo.T_Description.Text = "Pendant"
                oo.T_Price.Text = price
                NoErrors(Sub() oo.B_Add.PerformClick())
            Next
            Assert.Equal(2, oo.DG.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            Dim saved As DataRow = Table("select Total, Delivery_Charge from Online_Order_Main where ID=@p0", order).Rows(0)
            Assert.Equal({190D, 10D}, {CDec(saved("Total")), CDec(saved("Delivery_Charge"))})
            oo.Close()
            list.T_Order_Number.Text = order
            NoErrors(Sub() list.B_Load_Order.PerformClick())
            list.DG.Rows(0).Selected = True
            NoErrors(Sub() list.DG_CellContentClick(Nothing, Nothing))
            oo = Application.OpenForms.OfType(Of Frm_Operations_Online_Order).Single()
            Assert.Equal({10D, 190D}, {CDec(oo.T_Delivery_Charge.Text), CDec(oo.T_Total.Text)})
            oo.Close()
            list.Close()
        End Using
    End Sub

    ''' <summary>
    ''' An open DHL order (an item of 150, charge 10, total 160) whose charge is retyped as 12, key by key, is
    ''' updated with that charge and a total of 162 (each keystroke added the charge to the total; the update left the charge).
    ''' </summary>
    <Fact>
    Public Sub retyped_charge_is_counted_once_and_saved()
        Login()
        Using d As New Dialogs
            Dim order As String = Scalar("insert into Online_Order_Main (C_ID, Entry_Date, Status, Total, Delivery_Charge, Source, Delivery_Company, Payment_method, Delete_Flag) values (@p0, @p1, 'New', 160, 10, 'Website', 'DHL', 'COD', '0'); select scope_identity()", NewClient(Unique("DHL RETYPE"), "0"), Now).ToString
            Scalar("insert into Online_Order_Details (O_ID, Entry_Date, Barcode, Item_Type, Price, Delete_Flag) values (@p0, @p1, 'NEW', 'New', 150, '0')", order, Now)
            Dim list As Frm_Lookup_Online_Orders = Forms.Frm_Lookup_Online_Orders
            list.Show()
            Dialogs.Pump()
            list.T_Order_Number.Text = order
            NoErrors(Sub() list.B_Load_Order.PerformClick())
            list.DG.Rows(0).Selected = True
            NoErrors(Sub() list.DG_CellContentClick(Nothing, Nothing))
            Dim oo As Frm_Operations_Online_Order = Application.OpenForms.OfType(Of Frm_Operations_Online_Order).Single()
            oo.T_Delivery_Charge.Text = "1"
            oo.T_Delivery_Charge.Text = "12"
            NoErrors(Sub() oo.B_Create_Order.PerformClick())
            Dim saved As DataRow = Table("select Total, Delivery_Charge from Online_Order_Main where ID=@p0", order).Rows(0)
            Assert.Equal({162D, 12D}, {CDec(saved("Total")), CDec(saved("Delivery_Charge"))})
            oo.Close()
            list.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The online orders list and the online orders report (orders, their lines, their items) find a client's order by
    ''' the client's name typed in "Client Name or Mobile" (the name was looked for in Clients.Client_Name, which nothing fills).
    ''' </summary>
    <Fact>
    Public Sub online_orders_found_by_the_clients_name()
        Login()
        Using d As New Dialogs
            Dim client As String = Unique("WEB NAME")
            Dim order As String = Scalar("insert into Online_Order_Main (C_ID, Entry_Date, Status, Total, Source, Delivery_Company, Payment_method, Delete_Flag) values (@p0, @p1, 'New', 154, 'Website', 'Aramex', 'COD', '0'); select scope_identity()", NewClient(client, "0"), Now).ToString
            Dim barcode As String = "ONLINE" & order
            Scalar("insert into Online_Order_Details (O_ID, Entry_Date, Barcode, Item_Type, Price, Delete_Flag) values (@p0, @p1, @p2, 'New', 150, '0')", order, Now, barcode)
            Dim Listed = Function(grid As DataGridView, column As String) grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(column).Value.ToString).ToArray()
            Dim list As Frm_Lookup_Online_Orders = Forms.Frm_Lookup_Online_Orders
            list.Show()
            Dialogs.Pump()
            list.T_Client.Text = client
            NoErrors(Sub() Click(list.B_Load_Order))
            Assert.Equal({order}, Listed(list.DG, "ID"))
            list.Close()
            Dim report As Frm_Reports_Online_Orders = Forms.Frm_Reports_Online_Orders
            report.Show()
            Dialogs.Pump()
            report.T_Client.Text = client
            For Each load As Button In {report.B_Load_Order, report.Button2}
                NoErrors(Sub() Click(load))
                Assert.Equal({order}, Listed(report.DG, "ID"))
            Next
            NoErrors(Sub() Click(report.Button1))
            Assert.Equal({barcode}, Listed(report.DG, "Barcode"))
            report.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The online orders report by barcode counts every line of a barcode: an order with two lines of the same barcode
    ''' shows it with a Total Count of 2 (it showed 1, the count of the one line that gives the picture).
    ''' </summary>
    <Fact>
    Public Sub online_orders_report_counts_every_line_of_a_barcode()
        Login()
        Using d As New Dialogs
            Dim client As String = Unique("WEB COUNT")
            Dim order As String = Scalar("insert into Online_Order_Main (C_ID, Entry_Date, Status, Total, Source, Delivery_Company, Payment_method, Delete_Flag) values (@p0, @p1, 'New', 300, 'Website', 'Aramex', 'COD', '0'); select scope_identity()", NewClient(client, "0"), Now).ToString
            Dim barcode As String = "TWICE" & order
            For Each price As Integer In {150, 150}
                Scalar("insert into Online_Order_Details (O_ID, Entry_Date, Barcode, Item_Type, Price, Delete_Flag) values (@p0, @p1, @p2, 'New', @p3, '0')", order, Now, barcode, price)
            Next
            Dim report As Frm_Reports_Online_Orders = Forms.Frm_Reports_Online_Orders
            report.Show()
            Dialogs.Pump()
            report.T_Client.Text = client
            NoErrors(Sub() Click(report.Button1))
            Dim row As DataGridViewRow = report.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow)
            Assert.Equal({barcode, "2"}, {row.Cells("Barcode").Value.ToString, row.Cells("Total Count").Value.ToString})
            report.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Sold Items Not In Inventory lists a shop sale logged on the picked day on a day-first client (05/12/2026 for
    ''' 5 Dec): the range went as the pickers' text, which the database read month first (12 May).
    ''' </summary>
    <Fact>
    Public Sub sold_items_not_in_inventory_listed_on_a_day_first_client()
        Login()
        Using d As New Dialogs
            Dim product As String = Unique("NOINV")
            Scalar("insert into Shopify_Sold_Not_Inventory (Remarks, Entry_Date, Product_ID, Variant_ID, Qty_Sold, Description, C_ID) values ('Item Not Found', @p0, @p1, '1', 1, 'Ring', @p2)", New Date(2026, 12, 5, 14, 0, 0), product, NewClient(Unique("NOINV CLIENT"), "0"))
            Dim report As Frm_Shopify_Report_Sold_Items_Not_Inventory = Forms.Frm_Shopify_Report_Sold_Items_Not_Inventory
            report.Show()
            Dialogs.Pump()
            report.DTP_From.Value = New Date(2026, 12, 5)
            report.DTP_TO.Value = New Date(2026, 12, 5)
            Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
            Try
                NoErrors(Sub() Click(report.B_Load))
            Finally
                Threading.Thread.CurrentThread.CurrentCulture = culture
            End Try
            Assert.Single(report.DG.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso r.Cells("Product_ID").Value.ToString = product))
            report.Close()
        End Using
    End Sub
End Class
