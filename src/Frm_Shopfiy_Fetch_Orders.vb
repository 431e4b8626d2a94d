' Lists online-store orders for a chosen date range from Shopify or WooCommerce, shows each
' order's line items, and turns orders into local sales orders or online orders in a SQL Server
' database. Listing fills DG_Main with one row per order, with the order id at cell 1. Clicking a
' row sets Count and fills DG_Details from the store's API, and the import and push routines read
' both grids back. An import runs Check_Client, Open_Sale_Order, Pass_Sold_Items, optionally
' Sell_Shipping_Fees, then Cash_Order, all driving the default Frm_Operations_Sales_Order
' instance. These steps pass data through form fields such as Count, orderid, C_ID, Tags,
' shippingFees and Product_Price, so they must run in that order for the same row.
Imports System.IO
Imports System.Configuration
Imports System.Drawing.Imaging
Imports System
Imports System.Web
Imports System.Text
Imports System.Net
Imports Newtonsoft.Json.Linq
Imports RestSharp
Imports Newtonsoft.Json
Imports System.Text.RegularExpressions
Public Class Frm_Shopfiy_Fetch_Orders
    ''' <summary>
    ''' Index of the DG_Main row being worked on. The cell-click handler sets it from the selected
    ''' row and the bulk import loops step it through every row. Check_Client, Pass_Sold_Items and
    ''' the button handlers read the order's cells at this index.
    ''' </summary>
    Dim Count As Integer
    Dim sql As String
    ''' <summary>
    ''' One connection shared by every query in the form. Each query opens it just before executing
    ''' and closes it just after, so it must be closed between calls, because Open on an already
    ''' open connection throws.
    ''' </summary>
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    Dim Online_Order_Number As String
    ''' <summary>
    ''' Client id found or created by Check_Client. Open_Sale_Order, the online-order insert and the
    ''' not-in-inventory log all read it, so Check_Client must run first for the current row.
    ''' </summary>
    Dim C_ID As String
    Dim Sale_Date As String
    Dim Client_Name As String
    Dim Address As String
    Dim Mobile As String
    Dim Email As String
    Dim Barcode As String
    Dim Qty_Sold As String
    Dim orderid As String
    Dim orderName As String
    Dim Payment_Method As String
    Dim Description As String
    Dim Country As String
    Dim Currency As String
    Dim Product_id As String
    Dim K As Integer
    Dim Title As String
    Dim Variant_Title As String
    ''' <summary>
    ''' Declared without a type, so it is an Object. It receives grid text, is replaced by converted
    ''' or rounded Double values, and is passed on as text or through CDec where a number is needed.
    ''' </summary>
    Dim Product_Price
    Dim OD_ID As String
    Dim Variant_ID As String
    Dim Tags As String
    Dim Cost_Price As String
    ''' <summary>
    ''' Shipping amount as text for the current order. The Shopify listing writes it for each
    ''' shipping line, and the import routines reload it from the grid's shipping fees cell before
    ''' it is compared with zero or sold as its own line.
    ''' </summary>
    Dim shippingFees As String
    ''' <summary>
    ''' Warehouse of the stock row chosen by Sell_Item_Based_Product_Variant. It is copied to the
    ''' sales order only when selling from the source warehouse is enabled.
    ''' </summary>
    Dim Item_Warehouse As String
    Public customers As New List(Of Customers)()
    Public productVariations As New List(Of ProductVariations)()
    ''' <summary>
    ''' WooCommerce orders from the last listing. Select_Main_Grid_WooCommerce finds the clicked
    ''' order here by id instead of fetching it again, so it only holds data after WC_ListAllOrders
    ''' or ListAllOrders has run.
    ''' </summary>
    Public orders As New List(Of Orders)()
    ''' <summary>
    ''' Applies language, layout and hover translations, builds the connection, and sets up the
    ''' warehouse picker. The picker is shown only when Frm_Main.Inventory_Warehouses is "1" and is
    ''' disabled when Gen_Update_Warehouse is "OFF".
    ''' </summary>
    Private Sub Frm_Shopfiy_Fetch_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlClient.SqlConnection()
        ' Get(0) takes the first appSettings entry by position, so that entry must stay the
        ' connection string whatever its key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        B_Import.Text = "Import Sales from " + Frm_Main.Website_Integration_Type

        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString()
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False

        End If

        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString()
        ' Assigning DataSource selects a bound item, so the default warehouse text is applied
        ' again after binding.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString()
    End Sub
    ''' <summary>
    ''' Rebuilds DG_Details for the DG_Main row at Count from the cached orders list. For each line
    ''' item it calls that product's variations endpoint to get the variation description, which is
    ''' shown as the variant title. A line item is added only when its request returns 200.
    ''' Otherwise the failure goes to debug output and the item is left out, which also keeps it out
    ''' of what Pass_Sold_Items sells.
    ''' </summary>
    Sub Select_Main_Grid_WooCommerce()
        DG_Main.CurrentRow.Selected = True
        DG_Details.Rows.Clear()
        DG_Details.Columns.Clear()
        DG_Details.Columns.Add("producttitle", "Product Title")
        DG_Details.Columns.Add("productsku", "Product SKU")
        DG_Details.Columns.Add("sellingprice", "Selling Price")
        DG_Details.Columns.Add("qty", "QTY Sold")
        DG_Details.Columns.Add("productid", "Product ID")
        DG_Details.Columns.Add("variant", "Variant Title")
        DG_Details.Columns.Add("variantid", "Variant ID")

        If DG_Main.Rows.Count > 0 Then
            ' Cell 1 holds the order id, converted to Integer for the comparison with the cached
            ' ids. If no cached order matches, selectedOrder is Nothing and the null-conditional
            ' leaves orderItems Nothing, so the grid stays empty.
            Dim selectedOrderId As Integer = DG_Main.Rows(Count).Cells(1).Value
            Dim selectedOrder = orders.FirstOrDefault(Function(item) item.id = selectedOrderId)
            Dim orderItems = selectedOrder?.line_items
            DG_Details.Rows.Clear()
            Dim rows As New List(Of DataGridViewRow)()
            If orderItems IsNot Nothing Then
                For Each orderItem As OrderLineItems In orderItems
                    Dim productVariationsList = New List(Of ProductVariations)()
                    Try
                        ' One request per line item, so an order with five items makes five calls.
                        ' Each call authenticates with Basic credentials made from key:secret as
                        ' UTF-8 bytes in Base64.
                        Dim client As RestClient = New RestClient($"{Frm_Main.Website_Integration_URL}/wp-json/wc/v3/products/{orderItem.product_id}/variations")
                        Dim request As RestRequest = New RestRequest(Method.GET)
                        ' The security protocol is a process-wide setting. Setting it before each
                        ' request makes sure the call uses TLS 1.2 whatever other code set
                        ' earlier.
                        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

                        Dim byteArray As Byte() = System.Text.Encoding.UTF8.GetBytes($"{Frm_Main.Website_Integration_key}:{Frm_Main.Website_Integration_Secret}")
                        Dim encodedData As String = System.Convert.ToBase64String(byteArray)

                        request.AddHeader("Authorization", $"Basic {encodedData}")

                        Dim response As IRestResponse = client.Execute(request)

                        If response.StatusCode = System.Net.HttpStatusCode.OK Then
                            productVariationsList = JsonConvert.DeserializeObject(Of List(Of ProductVariations))(response.Content)
                            Dim newrow As DataGridViewRow = New DataGridViewRow()
                            ' CreateCells takes values in column order. When no variation has the
                            ' line's variation_id, the null-conditional gives Nothing and the
                            ' variant title cell stays empty.
                            newrow.CreateCells(DG_Details, orderItem.name, orderItem.sku, orderItem.price, orderItem.quantity, orderItem.product_id, productVariationsList.FirstOrDefault(Function(item) item.id = orderItem.variation_id)?.description, orderItem.variation_id)
                            rows.Add(newrow)
                        End If
                    Catch ex As Exception
                        Debug.Print(ex.Message)
                    End Try
                Next
                ' Rows are collected during the loop and added in one call, so the grid changes
                ' once per order.
                DG_Details.Rows.AddRange(rows.ToArray())
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fetches one order by id from the Shopify Admin REST API and lists its line items in
    ''' DG_Details. Columns are added only when the request succeeds. After an error the details
    ''' grid has neither columns nor rows, and both import buttons stop on their empty-details
    ''' check.
    ''' </summary>
    Sub Select_Main_Grid_Shopify()
        DG_Main.CurrentRow.Selected = True
        DG_Details.Rows.Clear()
        DG_Details.Columns.Clear()

        ' Get order ID from the selected row in the DataGridView
        Dim x As Object = DG_Main.Rows(Count).Cells(1).Value.ToString()
        ' orderid is a form field, so this also sets the id that the later import steps use.
        orderid = x.ToString()

        ' Create a new RestClient instance with your Shopify domain and API password
        Dim shopifyDomain As String = Frm_Main.Website_Integration_URL
        Dim apiKey As String = Frm_Main.Website_Integration_key
        Dim apiPassword As String = Frm_Main.Website_Integration_Secret
        Dim client As New RestClient($"https://{shopifyDomain}/admin/api/2021-04/orders/")

        ' Create a new RestRequest instance to get the selected order
        Dim request As New RestRequest($"{orderid}.json", Method.GET)
        ' Shopify credentials are encoded as ASCII while the WooCommerce calls use UTF-8. For keys
        ' made only of ASCII characters both give the same header.
        Dim authValue As String = Convert.ToBase64String(Encoding.ASCII.GetBytes($"{apiKey}:{apiPassword}"))
        request.AddHeader("Authorization", $"Basic {authValue}")

        ' Execute the request and get the response
        Dim response As RestResponse = client.Execute(request)

        ' Check the response status code
        If response.StatusCode <> System.Net.HttpStatusCode.OK Then
            ' An error occurred while trying to get the order, handle it accordingly
            Debug.WriteLine("Received error response code: " & CInt(response.StatusCode))
            Debug.WriteLine("Response body:")
            Debug.WriteLine(response.Content)
        Else
            ' Parse the response content into a JObject
            Dim json As String = response.Content
            Dim obj As JObject = JObject.Parse(json)
            Dim order As JObject = obj("order")

            ' Add columns to the DataGridView control for order and line item properties
            DG_Details.Columns.Add("producttitle", "Product Title")
            DG_Details.Columns.Add("productsku", "Product SKU")
            DG_Details.Columns.Add("sellingprice", "Selling Price")
            DG_Details.Columns.Add("qty", "QTY Sold")
            DG_Details.Columns.Add("productid", "Product ID")
            DG_Details.Columns.Add("variant", "Variant Title")
            DG_Details.Columns.Add("variantid", "Variant ID")

            ' Loop through the order's line items and add rows to the DataGridView control
            Dim lineItems As JArray = order("line_items")
            Dim rowIndex As Integer = 0
            ' Every line item becomes one row. rowIndex follows the row just added, because
            ' Rows.Add() appends at the end of a grid that was cleared above.
            For Each lineItem As JObject In lineItems
                ' Add a new row to the DataGridView control
                DG_Details.Rows.Add()

                ' Set the values for the new row's cells
                DG_Details.Rows(rowIndex).Cells(0).Value = lineItem("title").ToString()
                DG_Details.Rows(rowIndex).Cells(1).Value = lineItem("sku").ToString()
                Dim sellingPrice As String = lineItem("price").ToString()
                Dim discountAmount As String
                ' Only the first discount allocation of a line is taken into account.
                Dim discountAllocations As JArray = lineItem("discount_allocations")
                If discountAllocations IsNot Nothing And discountAllocations.Count > 0 Then
                    Dim discountAllocation As JObject = discountAllocations(0)
                    discountAmount = discountAllocation("amount").ToString()
                Else
                    discountAmount = "0"
                End If

                Dim updatedSellingPrice As String = sellingPrice
                ' With no allocation the discount is "0", so the price still goes through
                ' Math.Round. For example, "25.50" is shown as 25.5.
                If discountAmount <> "" Then
                    ' The two strings are subtracted through Visual Basic's implicit conversion to
                    ' Double. Example: price "30.00" with a first allocation of "4.50" gives
                    ' Math.Round(25.5, 2), shown as 25.5.
                    updatedSellingPrice = Math.Round((sellingPrice - discountAmount), 2)
                End If

                DG_Details.Rows(rowIndex).Cells(2).Value = updatedSellingPrice
                DG_Details.Rows(rowIndex).Cells(3).Value = lineItem("quantity").ToString()
                DG_Details.Rows(rowIndex).Cells(4).Value = lineItem("product_id").ToString()
                ' The variant title shown here is what Pass_Sold_Items checks for "Pair" when
                ' deciding whether a line is split into two units.
                DG_Details.Rows(rowIndex).Cells(5).Value = lineItem("variant_title").ToString()
                DG_Details.Rows(rowIndex).Cells(6).Value = lineItem("variant_id").ToString()

                ' Increment the row index
                rowIndex += 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Lists orders through the integration named in Frm_Main.Website_Integration_Type, compared
    ''' case-insensitively through ToUpper. Any other type does nothing. The import-selected routine
    ''' also calls this with Nothing arguments to refresh the list after importing.
    ''' </summary>
    Private Sub B_Push_Click(sender As Object, e As EventArgs) Handles B_Push.Click
        If Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
            View_Orders_Shopify()
        ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then
            View_Order_WooCommerce()
        End If

    End Sub
    ''' <summary>
    ''' Clears the rows of both grids and the detail columns, adds the order columns the first time
    ''' only, and loads the orders. An exception is only written to debug output, which leaves the
    ''' grid empty.
    ''' </summary>
    Public Sub View_Order_WooCommerce()
        DG_Details.Rows.Clear()
        DG_Details.Columns.Clear()
        DG_Main.Rows.Clear()

        ' Checking for the "id" column keeps repeated listings from adding the columns twice.
        ' Unlike the Shopify listing, this path never clears DG_Main's columns.
        If Not DG_Main.Columns.Contains("id") Then
            DG_Main.Columns.Add("id", "Order ID")
            DG_Main.Columns.Add("date", "Sales Date")
            DG_Main.Columns.Add("customername", "Customer Name")
            DG_Main.Columns.Add("customeremail", "Customer Email")
            DG_Main.Columns.Add("customerphone", "Customer Phone")
            DG_Main.Columns.Add("customeraddress", "Customer Address")
            DG_Main.Columns.Add("paymentmethod", "Payment Method")
            DG_Main.Columns.Add("Country", "Country")
            DG_Main.Columns.Add("Currency", "Currency")
            DG_Main.Columns.Add("ShipmentCountry", "Shipping Country")
            DG_Main.Columns.Add("shippingfees", "Shipping Fees")

            DG_Main.Columns.Add("status", "Status")
        End If

        Try
            ' Load the orders
            WC_ListAllOrders()

        Catch ex As Exception
            ' Handle any exceptions that occur
            Debug.Print(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Pages through the WooCommerce orders endpoint, 100 per page, collecting orders between the
    ''' start of the From day and the last second of the To day. Paging stops at the first empty
    ''' page or at the first non-200 response, and keeps the pages already fetched. Example: 230
    ''' orders give pages of 100, 100 and 30, then an empty fourth page ends the loop with 230
    ''' orders. An exception skips AddRowsInOrderDataGridview, so no rows are added.
    ''' </summary>
    Private Sub WC_ListAllOrders()
        Try

            ' The times are built from the pickers' dates only. The range always runs from
            ' 00:00:00 on the From day to 23:59:59 on the To day, whatever times the pickers hold.
            Dim selectedFromDate As DateTime = New DateTime(DTP_From.Value.Year, DTP_From.Value.Month, DTP_From.Value.Day, 0, 0, 0)
            Dim selectedToDate As DateTime = New DateTime(DTP_TO.Value.Year, DTP_TO.Value.Month, DTP_TO.Value.Day, 23, 59, 59)

            Dim page As Integer = 1
            ' The cached list is replaced before paging starts, so orders from an earlier listing
            ' are never mixed into this one.
            orders = New List(Of Orders)()

            While True
                ' Dates are sent as yyyy-MM-ddTHH:mm:ss with no time-zone offset. The page number
                ' is the only part that changes between requests.
                Dim queryParams As String = $"?after={selectedFromDate.ToString("yyyy-MM-ddTHH:mm:ss")}&before={selectedToDate.ToString("yyyy-MM-ddTHH:mm:ss")}&per_page=100&page={page}"
                Dim client As RestClient = New RestClient($"{Frm_Main.Website_Integration_URL}{"/wp-json/wc/v3/orders"}{queryParams}")
                Dim request As RestRequest = New RestRequest(Method.GET)
                ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

                Dim byteArray As Byte() = System.Text.Encoding.UTF8.GetBytes($"{Frm_Main.Website_Integration_key}:{Frm_Main.Website_Integration_Secret}")
                Dim encodedData As String = System.Convert.ToBase64String(byteArray)

                request.AddHeader("Authorization", $"Basic {encodedData}")

                Dim response As IRestResponse = client.Execute(request)

                ' Only a 200 response adds orders. Every other status, including rate limits and
                ' server errors, ends paging at once.
                Select Case response.StatusCode
                    Case System.Net.HttpStatusCode.OK
                        Dim pageOrders As List(Of Orders) = JsonConvert.DeserializeObject(Of List(Of Orders))(response.Content)

                        ' An empty page is the end of the list. Without this check the loop would
                        ' never exit on a healthy store.
                        If pageOrders.Count = 0 Then
                            Exit While
                        End If

                        orders.AddRange(pageOrders)
                        page += 1
                    Case Else
                        ' Error occurred, stop trying to fetch further pages
                        Exit While

                End Select
            End While

            AddRowsInOrderDataGridview()
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists Shopify orders created in the date range into DG_Main, behind a button column.
    ''' Cancelled orders are skipped, and contact and address details come from the order's customer
    ''' object. Each row is checked against Order_Main by order name and marked Processed or
    ''' Pending. A non-200 response is written to debug output and shown in a message box with its
    ''' status code and body.
    ''' </summary>
    Sub View_Orders_Shopify()
        DG_Main.Rows.Clear()
        DG_Main.Columns.Clear()
        Dim col As New DataGridViewButtonColumn
        ' The button column sits at index 0. That is why order data starts at cell 1 and why every
        ' import routine reads the order id from cell 1.
        DG_Main.Columns.Add(col)
        col.HeaderText = "Select"
        col.Text = "Select"
        col.Name = "btn"
        col.UseColumnTextForButtonValue = True
        ' Set the date range for the orders to retrieve
        Dim selectedFromDate As DateTime = New DateTime(DTP_From.Value.Year, DTP_From.Value.Month, DTP_From.Value.Day)
        Dim selectedToDate As DateTime = New DateTime(DTP_TO.Value.Year, DTP_TO.Value.Month, DTP_TO.Value.Day)

        ' Create a new RestClient instance with your Shopify domain and API password
        Dim shopifyDomain As String = Frm_Main.Website_Integration_URL
        Dim apiKey As String = Frm_Main.Website_Integration_key
        Dim apiPassword As String = Frm_Main.Website_Integration_Secret
        Dim client As New RestClient($"https://{shopifyDomain}/admin/api/2021-04/")

        ' Create a new RestRequest instance to get orders created within a certain date range
        Dim request As New RestRequest("orders.json", Method.GET)
        Dim authValue As String = Convert.ToBase64String(Encoding.ASCII.GetBytes($"{apiKey}:{apiPassword}"))
        request.AddHeader("Authorization", $"Basic {authValue}")
        ' The start carries offset +14:00 and the end carries -12:00, the two extreme UTC offsets,
        ' so the whole From and To calendar days are covered in any time zone. In UTC the window
        ' runs from 10:00 the day before From to 11:59:59 the day after To, so orders just outside
        ' the chosen days can be listed.
        request.AddParameter("created_at_min", $"{selectedFromDate.ToString("yyyy-MM-dd")}T00:00:00+14:00") ' add start date parameter
        request.AddParameter("created_at_max", $"{selectedToDate.ToString("yyyy-MM-dd")}T23:59:59-12:00") ' add end date parameter

        ' A single request with limit 250 and status any. No further pages are requested, so at
        ' most 250 orders come back, and cancelled ones among them are dropped below.
        request.AddParameter("limit", "250")
        request.AddParameter("status", "any")

        ' Execute the request and get the response
        Dim response As RestResponse = client.Execute(request)

        ' Check the response status code
        If response.StatusCode <> System.Net.HttpStatusCode.OK Then
            ' An error occurred while trying to get orders, handle it accordingly
            Debug.WriteLine("Received error response code: " & CInt(response.StatusCode))
            Debug.WriteLine("Response body:")
            Debug.WriteLine(response.Content)
            Cls_Other_Functions.LocalizedMsgBox("Received error response code: " & CInt(response.StatusCode) & "Response Body: " & response.Content)
        Else
            ' Parse the response content into a JObject
            Dim json As String = response.Content
            Dim obj As JObject = JObject.Parse(json)
            ' This local orders variable shadows the form's orders field, so a Shopify listing
            ' never changes the cached WooCommerce list.
            Dim orders As JArray = obj("orders")

            ' Add columns to the DataGridView control for order and line item properties
            DG_Main.Columns.Add("id", "Order ID")
            DG_Main.Columns.Add("date", "Sales Date")
            DG_Main.Columns.Add("customername", "Customer Name")
            DG_Main.Columns.Add("customeremail", "Customer Email")
            DG_Main.Columns.Add("customerphone", "Customer Phone")
            DG_Main.Columns.Add("customeraddress", "Customer Address")
            DG_Main.Columns.Add("paymentmethod", "Payment Method")
            DG_Main.Columns.Add("Country", "Country")
            DG_Main.Columns.Add("Currency", "Currency")
            DG_Main.Columns.Add("ShipmentCountry", "Shipping Country")
            DG_Main.Columns.Add("Order_Number", "Order#")
            DG_Main.Columns.Add("Order_Type", "OrderType")
            DG_Main.Columns.Add("Selling_Price", "SellingPrice")
            DG_Main.Columns.Add("tags", "tags")
            DG_Main.Columns.Add("shippingfees", "shippingfees")

            DG_Main.Columns.Add("status", "status")

            ' Loop through the orders and add rows to the DataGridView control
            Dim rowIndex As Integer = 0
            For Each order As JObject In orders
                ' Skip orders that have been cancelled
                If order("cancelled_at").ToString() <> "" Then
                    Continue For
                End If
                ' Add a new row to the DataGridView control
                DG_Main.Rows.Add()

                ' Set the values for the new row's cells
                Dim result As String = order("id").ToString()
                Dim result2 As String = order("created_at").ToString()
                DG_Main.Rows(rowIndex).Cells(1).Value = result
                DG_Main.Rows(rowIndex).Cells(2).Value = result2
                Dim customerFirstName As String = ""
                Dim customerLastName As String = ""
                Dim customerEmail As String = ""
                Dim customerPhone As String = ""
                Dim customerAddress As String = ""
                Dim customerCity As String = ""
                Dim customerState As String = ""
                Dim customerCountry As String = ""

                ' Orders without a customer object leave the name, email, phone, address and
                ' country cells without values. Check_Client then falls back to defaults for them.
                Dim customer As JObject = order("customer")
                ' Get the customer's first and last name

                If customer IsNot Nothing Then
                    customerFirstName = customer("first_name").ToString()
                    customerLastName = customer("last_name").ToString()
                    ' The store's placeholder last-name text is removed so that it never becomes
                    ' part of the client's name.
                    customerLastName = Replace(customerLastName, "Please enter a last name", "")
                    DG_Main.Rows(rowIndex).Cells(3).Value = $"{customerFirstName} {customerLastName}"

                    customerEmail = customer("email").ToString()
                    DG_Main.Rows(rowIndex).Cells(4).Value = customerEmail
                    customerPhone = customer("phone").ToString()
                    ' When the customer record has no phone, the phone of the customer's default
                    ' address is used instead.
                    If customerPhone.Trim = "" Then
                        Dim defaultAddress As JObject = customer("default_address")
                        customerPhone = defaultAddress("phone").ToString()

                    End If
                    ' A plus sign becomes 00, so "+441234567" is stored as "00441234567". Phone is
                    ' the first key Check_Client uses to match clients.
                    customerPhone = Replace(customerPhone, "+", "00")
                    DG_Main.Rows(rowIndex).Cells(5).Value = customerPhone
                    customerAddress = customer("default_address")("address1").ToString()
                    customerAddress = $"{customerAddress} {customer("default_address")("address2")}"
                    customerCity = customer("default_address")("city").ToString()
                    customerState = customer("default_address")("province").ToString()
                    customerCountry = customer("default_address")("country").ToString()
                    ' Address lines, city, province and country are joined with spaces, and a
                    ' placeholder text is removed. Cell 6 is what Check_Client stores as the
                    ' client's address.
                    DG_Main.Rows(rowIndex).Cells(6).Value = Replace($"{customerAddress} {customerCity} {customerState} {customerCountry}", "Please an address", "")
                    DG_Main.Rows(rowIndex).Cells(8).Value = customerCountry
                End If
                Dim PaymentGatewayName As String = String.Empty
                ' payment_gateway_names is a JSON array, so its text form has brackets, quotes and
                ' layout whitespace. The replaces remove the quotes and brackets, and Cash_Order
                ' later strips the leftover line breaks and spaces with RemoveEmptyLines and Trim.
                PaymentGatewayName = order("payment_gateway_names").ToString()
                Try
                    PaymentGatewayName = PaymentGatewayName.Replace("""", "")
                    PaymentGatewayName = PaymentGatewayName.Replace("""", "")
                    PaymentGatewayName = PaymentGatewayName.Replace("""", "")
                    PaymentGatewayName = PaymentGatewayName.Replace("]", "")
                    PaymentGatewayName = PaymentGatewayName.Replace("[", "")
                Catch ex As Exception
                    Debug.Print(ex.Message)
                End Try

                DG_Main.Rows(rowIndex).Cells(7).Value = PaymentGatewayName
                Dim Currency As String = order("currency").ToString()
                DG_Main.Rows(rowIndex).Cells(9).Value = Currency

                Dim ShipmentCountry As String = String.Empty
                Try
                    ' An order without a shipping address gets an empty shipping country. Because
                    ' cell 10 then holds "" rather than no value, Check_Client keeps the empty
                    ' value instead of falling back to the billing country in cell 8.
                    Dim billingAddress As JObject = order("shipping_address")
                    If billingAddress IsNot Nothing Then
                        ShipmentCountry = order("shipping_address")("country").ToString()
                    End If
                    DG_Main.Rows(rowIndex).Cells(10).Value = ShipmentCountry
                Catch ex As Exception
                    ShipmentCountry = ""
                End Try

                ' The order name fills both Order# and OrderType. Cell 11 is later read back as
                ' orderName for the sales order, and the duplicate check below uses the same name.
                Dim SalesOrderNumber As String = order("name").ToString()
                DG_Main.Rows(rowIndex).Cells(11).Value = SalesOrderNumber
                DG_Main.Rows(rowIndex).Cells(12).Value = SalesOrderNumber

                Dim SellingPrice As String = order("current_total_price").ToString()
                DG_Main.Rows(rowIndex).Cells(13).Value = SellingPrice
                Dim orderTags As String = order("tags").ToString
                DG_Main.Rows(rowIndex).Cells(14).Value = orderTags

                Dim shippingLines As JArray = order("shipping_lines")
                ' Each shipping line overwrites the cell and the shippingFees field, so the last
                ' line's price is kept. An order with lines of 5.00 and 3.00 shows 3.00.
                For Each shippingLine As JObject In shippingLines
                    shippingFees = shippingLine("price").ToString()
                    DG_Main.Rows(rowIndex).Cells(15).Value = shippingFees
                Next

                ' Orders are matched by name against Order_Main rows not flagged deleted. A count
                ' of exactly 1 shows Processed. Any other count, including 0, shows Pending with a
                ' yellow row. The import routines check by order id instead of by name.
                sql = "Select Count(*) from Order_Main 
                where Shopify_Order_Name=@Shopify_Order_Name and Delete_Flag='0' "

                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Shopify_Order_Name", SqlDbType.NVarChar).Value = SalesOrderNumber
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                If dt.Rows(0).ItemArray(0).ToString.Trim = "1" Then

                    DG_Main.Rows(rowIndex).Cells("Status").Value = "Processed"
                Else

                    DG_Main.Rows(rowIndex).Cells("Status").Value = "Pending"

                    DG_Main.Rows(rowIndex).DefaultCellStyle.BackColor = Color.Yellow
                    DG_Main.Rows(rowIndex).DefaultCellStyle.ForeColor = Color.Black

                End If
                ' Increment the row index
                rowIndex += 1
            Next
            ' Clearing the selection leaves no row chosen after a refresh, so the user must click
            ' a row before its details load.
            DG_Main.ClearSelection()
        End If
    End Sub
    ''' <summary>
    ''' Imports the single order at Count as a sales order. The line items already in DG_Details
    ''' serve as proof that an order was selected. An order whose id already exists in Order_Main,
    ''' not deleted, is skipped without a message. In every case the list is reloaded, the details
    ''' are cleared and Import Completed is shown.
    ''' </summary>
    Private Sub B_IMPORT_SELECTED_Click(sender As Object, e As EventArgs) Handles B_IMPORT_SELECTED.Click
        If DG_Details.Rows.Count = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Order selection is mandatory")
            Exit Sub
        End If
        ' When selling from each item's source warehouse is enabled, the picker is blanked. The
        ' inventory lookups then don't filter by warehouse, and Sell_Item_Based_Product_Variant
        ' copies the found item's warehouse to the sales order.
        If Frm_Main.Website_Sell_To_Source_Warehouse.Trim = "1" Then
            CB_Warehouse.Text = ""
        End If
        orderid = DG_Main.Rows(Count).Cells(1).Value.ToString
        orderName = DG_Main.Rows(Count).Cells(11).Value.ToString
        ' Shopify orders carry their tags into Pass_Sold_Items for the custom-line rule.
        ' WooCommerce orders get empty tags and use the order id as their name.
        If Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
            Tags = DG_Main.Rows(Count).Cells("Tags").Value.ToString

        Else
            Tags = ""
            orderName = DG_Main.Rows(Count).Cells(1).Value.ToString
        End If
        Try
            ' If the shipping cell can't be read, for example because it has no value or no such
            ' column exists, shipping is taken as "0".
            shippingFees = DG_Main.Rows(Count).Cells("Shippingfees").Value.ToString
        Catch ex As Exception
            shippingFees = "0"
        End Try


        If orderid <> "" Then
            sql = "Select count(*) from Order_Main where Delete_Flag='0' and Shopify_Order_Id=@Shopify_Order_Id "

            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Shopify_Order_Id", SqlDbType.NVarChar).Value = orderid
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            Dim Existing_Count As String = dt.Rows(0).ItemArray(0)
            ' Only a count of 0 leads to an import. An id already present means the order was
            ' imported before.
            If dt.Rows(0).ItemArray(0) = 0 Then


                Try

                    ' The two receipt voucher forms are closed before a new sales order is opened,
                    ' and errors from closing them are ignored.
                    Frm_Accounts_Client_Receipt_Voucher.Close()
                Catch

                End Try

                Try

                    Frm_Accounts_Client_Receipt_Voucher_995.Close()
                Catch
                End Try
                ' The order of these calls matters. Check_Client sets C_ID and the contact fields
                ' from the row, Open_Sale_Order shows the sales order for that client, and
                ' Pass_Sold_Items adds the lines.
                Check_Client()

                Open_Sale_Order()
                Pass_Sold_Items()
                Try
                    ' Shipping is sold as its own line only when the fee is positive and the sales
                    ' order already has lines. The text fee is compared with 0 through implicit
                    ' conversion. The tax-stop box is checked during that call, and a failure only
                    ' closes the connection so that later queries can open it.
                    If shippingFees > 0 And Frm_Operations_Sales_Order.dsDetails.Rows.Count > 0 Then
                        Frm_Operations_Sales_Order.CB_Stop_Sales_TAX.Checked = True
                        Sell_Shipping_Fees()
                    End If
                Catch
                    Try
                        con.Close()
                    Catch

                    End Try
                End Try
                ' The tax-stop box is reset whether or not shipping was sold. A sales order with
                ' exactly one detail row is closed without saving. Any other count is saved
                ' through Cash_Order.
                Frm_Operations_Sales_Order.CB_Stop_Sales_TAX.Checked = False
                If Frm_Operations_Sales_Order.DG_Details.Rows.Count = 1 Then
                    Frm_Operations_Sales_Order.Close()
                Else
                    Cash_Order()
                End If

            End If
        End If
        B_Push_Click(Nothing, Nothing)
        DG_Details.Rows.Clear()
        Cls_Other_Functions.LocalizedMsgBox("Import Completed!")
    End Sub
    Private Sub DG_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Details.CellContentClick

    End Sub

    ''' <summary>
    ''' Imports every listed order. The empty-grid check is needed because the import loops are
    ''' Do…Loop Until, which would otherwise read row 0 of an empty grid.
    ''' </summary>
    Private Sub B_Import_Click(sender As Object, e As EventArgs) Handles B_Import.Click
        If DG_Main.Rows.Count = 0 Then Return
        If Frm_Main.Website_Sell_To_Source_Warehouse.Trim = "1" Then
            CB_Warehouse.Text = ""
        End If
        If Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
            Import_Orders_Shopfiy()
        ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then
            Import_Order_WooCommerce()
        End If
    End Sub

    ''' <summary>
    ''' Both integrations take the clicked row from SelectedRows(0), so this relies on the grid
    ''' having a selected row. The index is stored in Count before the details are reloaded.
    ''' </summary>
    Private Sub DG_Main_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Main.CellContentClick
        If Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
            Count = DG_Main.SelectedRows(0).Index
            Select_Main_Grid_Shopify()
        ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then
            Count = DG_Main.SelectedRows(0).Index
            Select_Main_Grid_WooCommerce()
        End If
    End Sub

    ''' <summary>
    ''' Pushes the order at Count into Online_Order_Main and Online_Order_Details instead of
    ''' creating a sales order. After Check_Client it inserts the header with a total, then adds one
    ''' detail per DG_Details row using Inventory data: image, colour, size, carat and category. It
    ''' then recalculates the total from the stored detail prices and opens the new online order in
    ''' the lookup form. An order whose id already exists as Website_Order_Number is refused with a
    ''' message.
    ''' </summary>
    Private Sub B_Push_Online_Orders_Click(sender As Object, e As EventArgs) Handles B_Push_Online_Orders.Click
        If DG_Details.Rows.Count = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Order selection is mandatory")
            Exit Sub
        End If
        orderid = DG_Main.Rows(Count).Cells(1).Value.ToString
        orderName = DG_Main.Rows(Count).Cells(11).Value.ToString
        If Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then

            Tags = DG_Main.Rows(Count).Cells("Tags").Value.ToString

        Else
            Tags = ""

        End If
        shippingFees = DG_Main.Rows(Count).Cells("Shippingfees").Value.ToString

        If orderid <> "" Then
            sql = "Select count(*) from Online_Order_Main where Delete_Flag='0' 
                and Website_Order_Number=@Website_Order_Number "

            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Website_Order_Number", SqlDbType.NVarChar).Value = orderid
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            Dim Existing_Count As String = dt.Rows(0).ItemArray(0)
            If dt.Rows(0).ItemArray(0) = 0 Then
                Try
                    Frm_Accounts_Client_Receipt_Voucher.Close()
                Catch

                End Try

                Try

                    Frm_Accounts_Client_Receipt_Voucher_995.Close()
                Catch
                End Try

                Check_Client()


                Dim totalPrice As String = "0"
                Dim DeliveryCharge As String = "0"
                Dim Row_Index As Integer = 0
                Do
                    ' The loop needs at least one row, which the check at the top ensures.
                    totalPrice = CStr(CDbl(totalPrice) + CDbl(DG_Details.Item("sellingprice", Row_Index).Value.ToString))
                    Row_Index += 1
                Loop Until Row_Index = DG_Details.Rows.Count
                If shippingFees = "" Then
                    shippingFees = "0"
                End If
                ' Example: detail prices 20 and 15.5 with shipping 5 give an inserted total of
                ' 40.5. The recalculation after the details are stored replaces this total.
                totalPrice = CStr(CDbl(totalPrice) + CDbl(shippingFees))
                Dim PayMethod As String = DG_Main.Rows(Count).Cells("PaymentMethod").Value.ToString.Trim
                ' The gateway text "Cash on delivery" is shortened to COD. Every other method is
                ' stored exactly as listed.
                If PayMethod = "Cash on delivery" Then
                    PayMethod = "COD"
                End If
                sql = " INSERT INTO Online_Order_Main (Delivery_Charge,Delete_Flag,Remarks,Website_Order_Number,Entry_Date, Status,Total,Source, C_ID,Delivery_Company, Payment_method,Package_Color, Last_Modified)
                VALUES (@Delivery_Charge,@Delete_Flag,@Remarks,@Website_Order_Number,@Entry_Date, @Status,@Total,@Source, @C_ID,@Delivery_Company, 
            @Payment_method ,@Package_Color, @Last_Modified)  ; SELECT SCOPE_IDENTITY()"
                con.Open()
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = "New"
                cmd.Parameters.Add("@Total", SqlDbType.NVarChar).Value = totalPrice
                cmd.Parameters.Add("@Delivery_Charge", SqlDbType.NVarChar).Value = shippingFees
                cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
                cmd.Parameters.Add("@Delivery_Company", SqlDbType.NVarChar).Value = "Website"
                cmd.Parameters.Add("@Source", SqlDbType.NVarChar).Value = "Website"
                cmd.Parameters.Add("@Payment_method", SqlDbType.NVarChar).Value = PayMethod
                cmd.Parameters.Add("@Package_Color", SqlDbType.NVarChar).Value = ""
                cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = ""
                cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
                cmd.Parameters.Add("@Website_Order_Number", SqlDbType.NVarChar).Value = orderid

                cmd.Parameters.Add("@Last_Modified", SqlDbType.NVarChar).Value = CStr(Now)
                ' ExecuteScalar returns the SCOPE_IDENTITY of the new header. That value becomes
                ' the O_ID of every detail row inserted below.
                Online_Order_Number = cmd.ExecuteScalar()
                con.Close()
                Dim Item_Index As Integer = 0
                Do
                    ' The SKU shown in the details grid is used as the local barcode for every
                    ' lookup of this line.
                    Dim Barcode As String = DG_Details.Item("productsku", Item_Index).Value.ToString


                    Dim Color As String = ""
                    Dim Size As String = ""
                    Dim Carat As String = "0"
                    Dim Price As String = DG_Details.Item("sellingprice", Item_Index).Value.ToString

                    ' The picture box holds the current line's image between lookup and save.
                    ' Clearing it first keeps a previous line's image from being saved with a line
                    ' that has none.
                    PB_Image.BackgroundImage = Nothing

                    Try
                        ' The newest Inventory row with this barcode supplies image, colour, size
                        ' and carat. Any failure leaves colour and size empty and carat "0". An
                        ' image that can't be read only leaves the picture box empty.
                        sql = "Select top 1 Image_DB,G_Color,G_Size,MD_Carat from Inventory
                Where Barcode=@Barcode order by id desc"

                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                        adp = New SqlClient.SqlDataAdapter(cmd)
                        Dim Inventory_DT As New DataTable

                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(Inventory_DT)
                        con.Close()
                        ' DG_Temp is used to read the image bytes. Cell (0, 0) is the first column
                        ' of the first row, which is Image_DB given the column order of the query.
                        DG_Temp.DataSource = Inventory_DT


                        If Inventory_DT.Rows.Count > 0 Then
                            Try
                                Dim ImgMsStream As New System.IO.MemoryStream(CType(DG_Temp(0, 0).Value, Byte()))

                                PB_Image.BackgroundImage = System.Drawing.Image.FromStream(ImgMsStream)

                                ImgMsStream.Dispose()


                            Catch

                                PB_Image.BackgroundImage = Nothing
                            End Try
                            Size = Inventory_DT.Rows(0).Item("G_Size").ToString()

                            Color = Inventory_DT.Rows(0).Item("G_Color").ToString

                            Carat = Inventory_DT.Rows(0).Item("MD_Carat").ToString

                        End If

                    Catch ex As Exception

                    End Try
                    ' Empty carat and price texts become "0" before they are stored.
                    If Carat = "" Then
                        Carat = "0"
                    End If
                    If Price = "" Then
                        Price = "0"
                    End If

                    ' The description is the category of the oldest non-deleted Inventory row with
                    ' this barcode. With no match it falls back to the product title.
                    sql = "Select Category from Setup_Category where ID in (Select top(1) CT_ID from Inventory where
                                Barcode =@Barcode and Delete_Flag='0'
                                order by id asc) "

                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                    adp = New SqlClient.SqlDataAdapter(cmd)
                    Dim DT2 As New DataTable

                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT2)
                    con.Close()
                    Dim ItemType As String

                    If DT2.Rows.Count > 0 Then
                        ItemType = DT2.Rows(0).ItemArray(0).ToString

                    Else
                        ItemType = DG_Details.Item("producttitle", Item_Index).Value.ToString
                    End If


                    sql = " INSERT INTO Online_Order_Details (Description,O_ID, Entry_Date,Barcode,Item_Type, Note,
                Price,Carat,Color,Size,Delete_Flag)
Values (@Description,@O_ID, @Entry_Date,@Barcode,@Item_Type, @Note,
                @Price,@Carat,@Color,@Size,@Delete_Flag) ; SELECT SCOPE_IDENTITY()
                           "

                    con.Open()
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@O_ID", SqlDbType.NVarChar).Value = Online_Order_Number
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                    cmd.Parameters.Add("@Item_Type", SqlDbType.NVarChar).Value = "Existing"
                    cmd.Parameters.Add("@Note", SqlDbType.NVarChar).Value = ""
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = ItemType
                    cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price
                    cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = Carat
                    cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = Color
                    cmd.Parameters.Add("@Size", SqlDbType.NVarChar).Value = Size
                    cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = 0
                    ' The new detail's identity is kept in OD_ID for the image update that
                    ' follows.
                    OD_ID = cmd.ExecuteScalar()

                    con.Close()

                    If PB_Image.BackgroundImage IsNot Nothing Then

                        Dim ms As New MemoryStream()

                        Dim bmp As Bitmap = New Bitmap(PB_Image.BackgroundImage)
                        Dim tempImage As Image
                        ' The image is resized and padded before saving. When
                        ' Frm_Main.Compress_Images is "1", the compressing variant is used with
                        ' the extra argument 500. Either way the result is stored as JPEG bytes.
                        If Frm_Main.Compress_Images <> "1" Then


                            tempImage = Cls_Other_Functions.ResizeAndPadImage(bmp, 1.0)
                        Else
                            tempImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(bmp, 1.0, 500)
                        End If


                        tempImage.Save(ms, ImageFormat.Jpeg)

                        'save picture to SQL server
                        sql = " Update Online_Order_Details set Image_DB=@Image_DB where ID=@OD_ID "

                        con.Open()
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@OD_ID", SqlDbType.NVarChar).Value = OD_ID
                        cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    End If

                    Item_Index = Item_Index + 1

                Loop Until Item_Index = DG_Details.Rows.Count

                ' The header is recalculated from the stored detail prices. The shipping included
                ' at insert is replaced by a flat rule: a sum of 200 or more has no delivery
                ' charge, and anything less adds 4. Example: a sum of 150 gives Delivery_Charge 4
                ' and Total 154, while a sum of 250 gives 0 and 250.
                sql = " select Sum(Price) 
            FROM Online_Order_Details where O_ID=@O_ID 
             and delete_Flag='0'   "


                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@O_ID", SqlDbType.NVarChar).Value = Online_Order_Number
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim DT3 As New DataTable

                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT3)
                con.Close()
                If DT3.Rows.Count > 0 Then
                    Dim Total As String
                    Dim Delivery_Charge As String
                    If DT3.Rows(0).ItemArray(0) >= 200 Then
                        Delivery_Charge = "0"
                        Total = DT3.Rows(0).ItemArray(0)
                    Else
                        Delivery_Charge = "4"
                        Total = DT3.Rows(0).ItemArray(0) + 4
                    End If
                    sql = "Update Online_Order_Main SET Total=@Total,Delivery_Charge=@Delivery_Charge
                WHERE ID=@O_ID"
                    con.Open()
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Delivery_Charge", SqlDbType.NVarChar).Value = Delivery_Charge
                    cmd.Parameters.Add("@Total", SqlDbType.NVarChar).Value = Total
                    cmd.Parameters.Add("@O_ID", SqlDbType.NVarChar).Value = Online_Order_Number


                    cmd.ExecuteNonQuery()
                    con.Close()
                End If

                ' If an online order form is already open, the new order isn't shown
                ' automatically. Otherwise the lookup form gets the new number, is shown, and has
                ' its load and cell-click handlers run.
                If Application.OpenForms().OfType(Of Frm_Operations_Online_Order).Any Then
                    Cls_Other_Functions.LocalizedMsgBox("Online Order is already Open. You will need to open the order manually", MsgBoxStyle.Information, "")
                Else
                    Frm_Lookup_Online_Orders.T_Order_Number.Text = Online_Order_Number
                    Frm_Lookup_Online_Orders.Show()

                    Frm_Lookup_Online_Orders.B_Load_Order_Click(Nothing, Nothing)

                    Frm_Lookup_Online_Orders.DG_CellContentClick(Nothing, Nothing)

                End If


            Else
                Cls_Other_Functions.LocalizedMsgBox("This order was already Pushed to Online Order!")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Walks every DG_Main row from the top and imports each order whose id isn't already in
    ''' Order_Main, using the same steps as the single import. The WooCommerce order id serves as
    ''' both id and name. Tags stay empty, so the custom-line rule in Pass_Sold_Items never applies.
    ''' The form closes at the end. The caller makes sure at least one row exists.
    ''' </summary>
    Sub Import_Order_WooCommerce()

        ' Count is both the loop index and the row that Check_Client, Open_Sale_Order and
        ' Pass_Sold_Items read, so those steps always act on the row being imported.
        Count = 0


        Do
            orderid = DG_Main.Rows(Count).Cells(1).Value.ToString
            orderName = DG_Main.Rows(Count).Cells(1).Value.ToString
            Tags = ""


            shippingFees = DG_Main.Rows(Count).Cells("Shippingfees").Value.ToString
            If orderid <> "" Then
                sql = "Select count(*) from Order_Main where Delete_Flag='0' and Shopify_Order_Id=@Shopify_Order_Id "

                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Shopify_Order_Id", SqlDbType.NVarChar).Value = orderid
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                Dim Countshopify As String = dt.Rows(0).ItemArray(0)
                If dt.Rows(0).ItemArray(0) = 0 Then


                    Try

                        Frm_Accounts_Client_Receipt_Voucher.Close()
                    Catch

                    End Try

                    Try

                        Frm_Accounts_Client_Receipt_Voucher_995.Close()
                    Catch
                    End Try
                    Check_Client()

                    Open_Sale_Order()
                    Pass_Sold_Items()
                    Try
                        If shippingFees > 0 And Frm_Operations_Sales_Order.dsDetails.Rows.Count > 0 Then
                            Frm_Operations_Sales_Order.CB_Stop_Sales_TAX.Checked = True
                            Sell_Shipping_Fees()
                        End If
                    Catch
                        Try
                            con.Close()
                        Catch

                        End Try
                    End Try
                    Frm_Operations_Sales_Order.CB_Stop_Sales_TAX.Checked = False
                    If Frm_Operations_Sales_Order.DG_Details.Rows.Count = 1 Then
                        Frm_Operations_Sales_Order.Close()
                    Else
                        Cash_Order()
                    End If

                End If
            End If

            Count += 1
        Loop Until Count = DG_Main.Rows.Count
        Cls_Other_Functions.LocalizedMsgBox("Successfull Imported")
        Me.Close()

    End Sub
    ''' <summary>
    ''' Same walk over all rows as the WooCommerce import, but the name comes from cell 11 and the
    ''' tags from the Tags column. Pass_Sold_Items reads those tags for custom lines. Duplicate
    ''' detection is by order id in Order_Main. The form closes at the end.
    ''' </summary>
    Public Sub Import_Orders_Shopfiy()

        Count = 0


        Do
            orderid = DG_Main.Rows(Count).Cells(1).Value.ToString
            orderName = DG_Main.Rows(Count).Cells(11).Value.ToString
            Tags = DG_Main.Rows(Count).Cells("Tags").Value.ToString


            shippingFees = DG_Main.Rows(Count).Cells("Shippingfees").Value.ToString
            If orderid <> "" Then
                sql = "Select count(*) from Order_Main where Delete_Flag='0' and Shopify_Order_Id=@Shopify_Order_Id "

                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Shopify_Order_Id", SqlDbType.NVarChar).Value = orderid
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                Dim Countshopify As String = dt.Rows(0).ItemArray(0)
                If dt.Rows(0).ItemArray(0) = 0 Then


                    Try

                        Frm_Accounts_Client_Receipt_Voucher.Close()
                    Catch

                    End Try

                    Try

                        Frm_Accounts_Client_Receipt_Voucher_995.Close()
                    Catch
                    End Try
                    Check_Client()

                    Open_Sale_Order()
                    Pass_Sold_Items()
                    Try
                        If shippingFees > 0 And Frm_Operations_Sales_Order.dsDetails.Rows.Count > 0 Then
                            Frm_Operations_Sales_Order.CB_Stop_Sales_TAX.Checked = True
                            Sell_Shipping_Fees()
                        End If
                    Catch
                        Try
                            con.Close()
                        Catch

                        End Try
                    End Try
                    Frm_Operations_Sales_Order.CB_Stop_Sales_TAX.Checked = False
                    If Frm_Operations_Sales_Order.DG_Details.Rows.Count = 1 Then
                        Frm_Operations_Sales_Order.Close()
                    Else
                        Cash_Order()
                    End If

                End If
            End If

            Count += 1
        Loop Until Count = DG_Main.Rows.Count
        Cls_Other_Functions.LocalizedMsgBox("Successfull Imported")
        Me.Close()

    End Sub
    ''' <summary>
    ''' With Multiline, the first alternative removes whitespace-only lines at the start of a line,
    ''' and the second removes a line break and trailing whitespace at the end of a line. Example:
    ''' "Cash" followed by CR LF becomes "Cash".
    ''' </summary>
    Public Function RemoveEmptyLines(ByVal input As String) As String
        Dim pattern As String = "^(\s*[\r\n])|([\r\n]\s*)$"
        Dim result As String = System.Text.RegularExpressions.Regex.Replace(input, pattern, String.Empty, System.Text.RegularExpressions.RegexOptions.Multiline)
        Return result
    End Function
    ''' <summary>
    ''' Finishes the open sales order. It marks the payment type, passes the cleaned gateway text as
    ''' the payment method, turns off receipt printing, A4 printing and SMS, sets the source, saves
    ''' through Save_Invoice and closes the form. It relies on Check_Client having set
    ''' Payment_Method for the same row.
    ''' </summary>
    Public Sub Cash_Order()


        Frm_Operations_Sales_Order.Payment_Type = "SHOPIFY"
        Frm_Operations_Sales_Order.Shopify_Payment_Type = RemoveEmptyLines(Payment_Method).ToString.Trim
        Frm_Operations_Sales_Order.Payment_Method = RemoveEmptyLines(Payment_Method).ToString.Trim
        Frm_Operations_Sales_Order.CB_Print_Invoice_Receipt.Checked = False
        Frm_Operations_Sales_Order.CB_Print_A4.Checked = False

        Frm_Operations_Sales_Order.CB_Send_SMS.Checked = False
        Frm_Operations_Sales_Order.CB_Source.Text = "Shopify"

        Frm_Operations_Sales_Order.Save_Invoice()


        Frm_Operations_Sales_Order.Close()


    End Sub
    ''' <summary>
    ''' Reloads DG_Details for the row at Count and adds each line to the open sales order, one unit
    ''' at a time. Each line is first converted for the secondary currency. It is then sold as a
    ''' custom service line, skipped, expanded through a set mapping, split as a pair, or sold as a
    ''' single variant.
    ''' </summary>
    Public Sub Pass_Sold_Items()
        ' The details are fetched from the store again instead of reused. What is sold is
        ' therefore what the store returns at import time.
        DG_Main.Rows(Count).Selected = True
        If Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then
            Select_Main_Grid_WooCommerce()

        Else
            Select_Main_Grid_Shopify()

        End If

        K = 0
        Do
            ' Cells are read by position: 0 title, 2 price, 3 quantity, 4 product id, 5 variant
            ' title and 6 variant id. This matches the column order both detail builders create.
            Product_id = DG_Details.Item(4, K).Value.ToString
            Qty_Sold = DG_Details.Item(3, K).Value.ToString
            Title = DG_Details.Item(0, K).Value.ToString
            Try
                Variant_Title = DG_Details.Item(5, K).Value.ToString
            Catch
                Variant_Title = ""
            End Try

            Product_Price = DG_Details.Item(2, K).Value.ToString
            Variant_ID = DG_Details.Item(6, K).Value.ToString



            ' When the order currency is the secondary currency, the price is converted with the
            ' sell rate and rounded to three decimals. Example with a rate of 1.5: a price of 10
            ' becomes 15 under Multiply and 6.667 otherwise.
            If Currency = Frm_Main.Secondary_Currency_Label Then
                If Frm_Main.Currency_Control = "Multiply" Then
                    Product_Price = CStr(CDbl(Product_Price) * CDbl(Frm_Main.LBP_RATE_SELL))
                    Product_Price = Math.Round(CDbl(Product_Price), 3)
                Else
                    Product_Price = CStr(CDbl(Product_Price) / CDbl(Frm_Main.LBP_RATE_SELL))
                    Product_Price = Math.Round(CDbl(Product_Price), 3)
                End If
            End If


            If Frm_Main.Sales_VAT_Calculations <> "1" Then

                sql = "Select VAT from Setup_Country_MAP where country =@Country"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Country", SqlDbType.NVarChar).Value = Country
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim DT2 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT2)
                con.Close()
                If DT2.Rows.Count <> 0 Then
                    Dim VAT As String = DT2.Rows(0).Item("VAT")

                End If

            End If
            Dim p As Integer = 0
            ' The inner loop runs once per unit: a quantity of 3 gives three passes, each selling
            ' one unit. Qty_Sold is text and is compared with p through implicit conversion.
            Do

                ' A line with no product id and no variant id (empty or "null") on an order tagged
                ' CUSTOM is sold as a service line costed from the tags. Example: tags "custom
                ' 12.5" become "12.5" after CUSTOM and spaces are removed, giving a cost of 12.5.
                ' Any remainder that isn't a number gives cost "0".
                If (Product_id = "" Or Product_id = "null") And (Variant_ID = "" Or Variant_ID = "null") And Tags.ToString.ToUpper.Contains("CUSTOM") Then
                    Try
                        Cost_Price = Tags.ToString.ToUpper.Replace("CUSTOM", "").ToString
                        Cost_Price = Cost_Price.ToString.ToUpper.Replace(" ", "").ToString
                        If Cost_Price <> "" Then
                            Cost_Price = Math.Round(CDbl(Cost_Price), 2)
                        Else
                            Cost_Price = "0"


                        End If
                    Catch
                        Cost_Price = "0"

                    End Try

                    Sell_Service()
                ElseIf (Product_id = "" Or Product_id = "null") And (Variant_ID = "" Or Variant_ID = "null") Then

                Else
                    ' Lines without ids on other orders add nothing. Lines with ids first check
                    ' Shopify_Set_Items_Mapping, where a set product and variant map to component
                    ' items. Each component is sold once per unit, with the full price on the
                    ' first component and 0 on the rest. Example: a set at 90 with three
                    ' components sells 90, 0 and 0.
                    sql = " Select Item_Product_Id,Item_Variant_ID from Shopify_Set_Items_Mapping
                Where Set_Product_ID=@Set_Product_ID and Set_Variant_ID=@Set_Variant_ID 
                and delete_Flag='0' order by id asc"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    adp = New SqlClient.SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    con.Open()
                    cmd.Parameters.Add("@Set_Product_ID", SqlDbType.NVarChar).Value = Product_id
                    cmd.Parameters.Add("@Set_Variant_ID", SqlDbType.NVarChar).Value = Variant_ID
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    con.Close()
                    If dt.Rows.Count > 0 Then
                        Dim c2 As Integer = 0
                        Do
                            Product_id = dt.Rows(c2).Item("Item_Product_Id")
                            Variant_ID = dt.Rows(c2).Item("Item_Variant_Id")
                            If c2 > 0 Then
                                Product_Price = "0"
                            End If
                            Sell_Item_Based_Product_Variant()
                            c2 += 1
                        Loop Until c2 = dt.Rows.Count
                    ElseIf Variant_Title.Contains("Pair") Then

                        ' A variant title containing "Pair" is sold as two units at half price. If
                        ' a Single variant is found, it is sold twice, so a pair at 80 sells two
                        ' units of 40. Otherwise Left and Right variants are looked up and each is
                        ' sold once at 40. A result of "Error" or empty counts as not found.
                        If Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
                            Variant_ID = Cls_Shopify_Return_Variant_ID.Return_Single_Variant_From_Pair(Product_id, Variant_Title, "Single")
                        ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then
                            ' The async lookup is waited on through Result. With no matching
                            ' variation the null-conditional gives Nothing. Visual Basic's string
                            ' comparison treats Nothing as equal to "", so the Left/Right branch
                            ' is taken.
                            Variant_ID = ReturnSingleVariantByKeyWordWooCommerce(Product_id, Variant_Title, "Single").Result?.id
                        End If


                        If Variant_ID <> "Error" And Variant_ID <> "" Then
                            Product_Price = CStr(CDbl(Product_Price) / 2)
                            Sell_Item_Based_Product_Variant()
                            Sell_Item_Based_Product_Variant()

                        Else
                            Product_Price = CStr(CDbl(Product_Price) / 2)
                            If Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
                                Variant_ID = Cls_Shopify_Return_Variant_ID.Return_Single_Variant_From_Pair(Product_id, Variant_Title, "Left")
                                Sell_Item_Based_Product_Variant()

                                Variant_ID = Cls_Shopify_Return_Variant_ID.Return_Single_Variant_From_Pair(Product_id, Variant_Title, "Right")
                                Sell_Item_Based_Product_Variant()
                            ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then

                                Variant_ID = ReturnSingleVariantByKeyWordWooCommerce(Product_id, Variant_Title, "Left").Result?.id

                                Sell_Item_Based_Product_Variant()
                                Variant_ID = ReturnSingleVariantByKeyWordWooCommerce(Product_id, Variant_Title, "Right").Result?.id

                                Sell_Item_Based_Product_Variant()
                            End If


                        End If
                    Else
                        Sell_Item_Based_Product_Variant()

                    End If

                End If
                p = p + 1
            Loop Until p = Qty_Sold

            K += 1
        Loop Until K = DG_Details.Rows.Count

    End Sub
    ''' <summary>
    ''' Adds a one-unit "Custom Order" service line to the open sales order, titled with the product
    ''' title, priced at Product_Price and costed at Cost_Price. It then sets the warehouse and VAT
    ''' of the sales order's first detail row. With Sales_VAT_Calculations "1", VAT is added on top,
    ''' so 11 percent of 100 is 11. Otherwise it is taken out of the price: 100 - 100/1.11 ≈ 9.91.
    ''' </summary>
    Public Sub Sell_Service()
        Dim DT As New DataTable
        Barcode = "Custom Order"

        Frm_Operations_Sales_Order.T_Qty.Text = "1"
        Frm_Operations_Sales_Order.T_S_Barcode.Text = Barcode
        Frm_Operations_Sales_Order.Stock_Id = 0
        Frm_Operations_Sales_Order.Barcode = "Custom Order"
        Frm_Operations_Sales_Order.CB_Warehouse.Text = Frm_Main.Default_Warehouse
        Frm_Operations_Sales_Order.Stock_Description = Title
        Frm_Operations_Sales_Order.Cost_Price = Cost_Price
        Frm_Operations_Sales_Order.Price = Product_Price
        Frm_Operations_Sales_Order.Service_Item_Flag = "1"
        Frm_Operations_Sales_Order.Sell_Service()
        Frm_Operations_Sales_Order.Barcode = ""
        Frm_Operations_Sales_Order.B_Search_Click(Nothing, Nothing)

        ' When Sales_Order_Automatic_Add isn't "1", the first row of the sales order's main grid
        ' is selected and its cell-click handler is run.
        If Frm_Main.Sales_Order_Automatic_Add.Trim <> "1" Then
            Frm_Operations_Sales_Order.DG_Main.Rows(0).Selected = True
            Frm_Operations_Sales_Order.DG_Main_CellContentClick(Nothing, Nothing)
        End If

        If Frm_Main.Sales_VAT_Calculations = "1" Then
            sql = " Update Order_Details set 
           VAT_Amount = VAT_Percentage *0.01* @Product_Price, Warehouse=@Warehouse
                    where ID= @ID"
        Else
            sql = " Update Order_Details set 
            Warehouse=@Warehouse,VAT_Amount = @Product_Price - (@Product_Price / (1 + VAT_Percentage *0.01)) 
                    where ID= @ID"
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Product_Price", SqlDbType.Decimal).Value = CDec(Product_Price)
        cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = Frm_Main.Default_Warehouse
        ' The detail row at index 0 of the sales order is the one this update targets.
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Frm_Operations_Sales_Order.DG_Details.Item("ID", 0).Value.ToString()
        con.Open()

        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Operations_Sales_Order.Load_Order_Items()
        Frm_Operations_Sales_Order.T_Qty.Text = "1"

    End Sub
    ''' <summary>
    ''' Adds the shipping amount as a one-unit service line whose cost and price are both
    ''' shippingFees, described as non-taxable. Only its warehouse is updated afterwards, and no VAT
    ''' amount is written. Callers check the sales order's tax-stop box before this call and clear
    ''' it after.
    ''' </summary>
    Public Sub Sell_Shipping_Fees()
        Dim DT As New DataTable
        Barcode = "Shipping"

        Frm_Operations_Sales_Order.T_Qty.Text = "1"
        Frm_Operations_Sales_Order.T_S_Barcode.Text = Barcode
        Frm_Operations_Sales_Order.Stock_Id = 0
        Frm_Operations_Sales_Order.Barcode = "Shipping"
        Frm_Operations_Sales_Order.CB_Warehouse.Text = Frm_Main.Default_Warehouse
        Frm_Operations_Sales_Order.Stock_Description = "Shipping Fees (Non Taxable)"
        Frm_Operations_Sales_Order.Cost_Price = shippingFees
        Frm_Operations_Sales_Order.Price = shippingFees
        Frm_Operations_Sales_Order.Service_Item_Flag = "1"
        Frm_Operations_Sales_Order.Sell_Service()
        Frm_Operations_Sales_Order.Barcode = ""
        Frm_Operations_Sales_Order.B_Search_Click(Nothing, Nothing)
        If Frm_Main.Sales_Order_Automatic_Add.Trim <> "1" Then
            Frm_Operations_Sales_Order.DG_Main.Rows(0).Selected = True
            Frm_Operations_Sales_Order.DG_Main_CellContentClick(Nothing, Nothing)
        End If
        sql = " Update Order_Details set  Warehouse=@Warehouse
                    where ID= @ID"


        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = Frm_Main.Default_Warehouse
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Frm_Operations_Sales_Order.DG_Details.Item("ID", 0).Value.ToString()
        con.Open()

        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Operations_Sales_Order.Load_Order_Items()
        Frm_Operations_Sales_Order.T_Qty.Text = "1"

    End Sub
    ''' <summary>
    ''' Sells one unit of the current Product_id and Variant_ID. Stock is looked up in Inventory by
    ''' store ids with quantity above zero, limited to the picker's warehouse when one is set,
    ''' oldest row first. If that finds nothing, Shopify_Additional_Variants maps the ids to a
    ''' stocked barcode and its Stock_ID row. With neither, the sale is logged in
    ''' Shopify_Sold_Not_Inventory and nothing is added. Otherwise the barcode is searched on the
    ''' sales order, the store price is set as the new price, and the row's discount, final price,
    ''' VAT and unit price are updated.
    ''' </summary>
    Public Sub Sell_Item_Based_Product_Variant()
        Dim DT As New DataTable


        sql = "Select Barcode, Qty,Description,Warehouse from Inventory where Shopify_Product_id=@Product_id 
                        and Shopify_Variant_id=@Variant_ID  and delete_Flag='0' "
        If CB_Warehouse.Text <> "" Then
            sql = sql & " and Warehouse =@Warehouse "
        End If
        sql = sql & "  and qty>0 
                order by id asc "


        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Product_id", SqlDbType.NVarChar).Value = Product_id
        cmd.Parameters.Add("@Variant_ID", SqlDbType.NVarChar).Value = Variant_ID
        ' The warehouse parameter is added even when the filter isn't appended. The query text
        ' decides whether it is used.
        cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
        adp = New SqlClient.SqlDataAdapter(cmd)
        DT.Clear()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()

        Dim Price As Double
        Dim Discount As String
        If DT.Rows.Count = 0 Then


            ' Only additional variants whose barcode has stock qualify, within the chosen
            ' warehouse when one is set. The newest mapping wins, and its Stock_ID row supplies
            ' the barcode, quantity and description used below.
            sql = "Select Barcode,Stock_ID,(select Warehouse from Inventory where ID=Stock_ID) as Warehouse from   Shopify_Additional_Variants
                    where Product_id=@Product_id 
                        and Variant_id=@Variant_ID 
                    and delete_Flag='0'
                    and barcode in (select Barcode from inventory where qty>0 and delete_Flag='0' "

            If CB_Warehouse.Text <> "" Then
                sql = sql & " and Warehouse =@Warehouse "
            End If

            sql = sql & ") 
            order by id desc "


            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Product_id", SqlDbType.NVarChar).Value = Product_id
            cmd.Parameters.Add("@Variant_ID", SqlDbType.NVarChar).Value = Variant_ID
            cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            If dt2.Rows.Count > 0 Then
                Item_Warehouse = dt2.Rows(0).Item("Warehouse").ToString
                DT.Clear()
                sql = "Select Barcode, Qty,Description from Inventory where ID= @Stock_ID "


                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Stock_ID", SqlDbType.NVarChar).Value = dt2.Rows(0).Item("Stock_ID").ToString()
                adp = New SqlClient.SqlDataAdapter(cmd)
                DT.Clear()
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT)
                con.Close()
            Else
                ' A "null" product id is stored as "0" in the not-in-inventory log.
                If Product_id = "null" Then
                    Product_id = "0"
                End If
                sql = "Insert into Shopify_Sold_Not_Inventory (Remarks,Entry_Date,Product_ID,Variant_ID,Qty_Sold,Description,C_ID,Sales_Date,Selling_Price) values (
                       'Item Not Found',@Entry_Date, @Product_ID, @Variant_ID, @Qty_Sold,@Description,@C_ID,@Sales_Date,@Selling_Price ) 
                    "


                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.DateTime).Value = Now
                cmd.Parameters.Add("@Product_ID", SqlDbType.NVarChar).Value = Product_id
                cmd.Parameters.Add("@Variant_ID", SqlDbType.NVarChar).Value = Variant_ID
                cmd.Parameters.Add("@Qty_Sold", SqlDbType.NVarChar).Value = Qty_Sold
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Title
                cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
                cmd.Parameters.Add("@Sales_Date", SqlDbType.NVarChar).Value = Sale_Date
                cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = CStr(Product_Price)
                con.Open()

                cmd.ExecuteNonQuery()
                con.Close()
                Exit Sub
            End If
        Else
            Item_Warehouse = DT.Rows(0).Item("Warehouse").ToString
        End If
        ' Item_Warehouse is the warehouse of the stock row found above.
        If Frm_Main.Website_Sell_To_Source_Warehouse.Trim = "1" Then
            Frm_Operations_Sales_Order.CB_Warehouse.Text = Item_Warehouse
        End If
        ' The barcode is the first column of the first stock row, taken from either lookup. It is
        ' typed into the sales order's search box and searched for a single unit.
        Barcode = DT.Rows(0).ItemArray(0)
        Frm_Operations_Sales_Order.T_Qty.Text = "1"
        Frm_Operations_Sales_Order.T_S_Barcode.Text = Barcode

        Frm_Operations_Sales_Order.B_Search_Click(Nothing, Nothing)
        If Frm_Main.Sales_Order_Automatic_Add.Trim <> "1" Then
            Frm_Operations_Sales_Order.DG_Main.Rows(0).Selected = True
            Frm_Operations_Sales_Order.DG_Main_CellContentClick(Nothing, Nothing)
        End If
        ' The first detail row is selected and its click handler run before the new price is
        ' written. Total_Price, read just below, is a value of that form.
        Frm_Operations_Sales_Order.DG_Details.Rows(0).Selected = True
        Frm_Operations_Sales_Order.DG_Details_CellContentClick(Nothing, Nothing)


        Frm_Operations_Sales_Order.T_New_Price.Text = Product_Price

        Price = CDbl(Frm_Operations_Sales_Order.T_New_Price.Text)
        Price = Math.Round(Price, 2)


        ' The discount percentage is how far the store price lies below the sales order's
        ' Total_Price. Example: Total_Price 50 and a store price of 40 give (50 - 40) / 0.5 = 20.
        ' When Total_Price is 0, the division yields NaN or negative infinity, and both texts are
        ' replaced by "0".
        Frm_Operations_Sales_Order.T_Item_Discount.Text = Math.Round((CDbl(Frm_Operations_Sales_Order.Total_Price) - CDbl(Frm_Operations_Sales_Order.T_New_Price.Text)) / (0.01 * CDbl(Frm_Operations_Sales_Order.Total_Price)), 2)
        If Frm_Operations_Sales_Order.T_Item_Discount.Text = "NaN" Then
            Frm_Operations_Sales_Order.T_Item_Discount.Text = "0"

        End If
        If Frm_Operations_Sales_Order.T_Item_Discount.Text = "-∞" Then
            Frm_Operations_Sales_Order.T_Item_Discount.Text = "0"

        End If
        Discount = Frm_Operations_Sales_Order.T_Item_Discount.Text

        ' Final_Price gets the rounded store price, and Unit_Price is reduced by the same
        ' percentage, so 50 less 20 percent is 40. VAT is added on top or taken out of the price,
        ' as in Sell_Service.
        If Frm_Main.Sales_VAT_Calculations = "1" Then
            sql = " Update Order_Details set Description=@Description,item_discount =@Item_Discount, final_price=@Final_Price
                    ,  VAT_Amount = VAT_Percentage *0.01* @Product_Price,
                       Unit_Price= (Unit_Price - Unit_Price * 0.01 * @Discount_Percent)
                    where ID= @ID"
        Else
            sql = " Update Order_Details set Description=@Description,item_discount =@Item_Discount, final_price=@Final_Price
                    ,VAT_Amount = @Product_Price - (@Product_Price / (1 + VAT_Percentage *0.01)) ,
                       Unit_Price= (Unit_Price - Unit_Price * 0.01 * @Discount_Percent)
                    where ID= @ID"
        End If


        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Title
        cmd.Parameters.Add("@Item_Discount", SqlDbType.NVarChar).Value = Frm_Operations_Sales_Order.T_Item_Discount.Text
        cmd.Parameters.Add("@Final_Price", SqlDbType.NVarChar).Value = CStr(Price)
        cmd.Parameters.Add("@Product_Price", SqlDbType.Decimal).Value = CDec(Product_Price)
        cmd.Parameters.Add("@Discount_Percent", SqlDbType.Decimal).Value = CDec(Frm_Operations_Sales_Order.T_Item_Discount.Text)
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Frm_Operations_Sales_Order.DG_Details.Item("ID", 0).Value.ToString()
        con.Open()

        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Operations_Sales_Order.Load_Order_Items()
        Frm_Operations_Sales_Order.T_Qty.Text = "1"

    End Sub


    ''' <summary>
    ''' Prepares and shows the sales order form for client C_ID. It passes the contact fields
    ''' Check_Client read, the store order id and name, and the client's current balance. The
    ''' balance read uses row 0, so the client row must exist, which Check_Client ensures by finding
    ''' or inserting it.
    ''' </summary>
    Public Sub Open_Sale_Order()

        Frm_Operations_Sales_Order.Receiver = "New Order"

        Frm_Operations_Sales_Order.Shopify_Flag = "1"

        sql = " select Account_Balance from clients where ID=@C_ID"

        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()



        Frm_Operations_Sales_Order.Order_Return_Flag = "1"
        Frm_Operations_Sales_Order.C_ID = C_ID

        Frm_Operations_Sales_Order.T_Client_Name.Text = Client_Name

        Frm_Operations_Sales_Order.Balance_Before = dt.Rows(0).ItemArray(0)

        Frm_Operations_Sales_Order.Mobile = Mobile
        Frm_Operations_Sales_Order.Shopify_Order_ID = orderid
        Frm_Operations_Sales_Order.Shopify_Order_Name = orderName
        Frm_Operations_Sales_Order.Email = Email
        Frm_Operations_Sales_Order.Address = Address
        Frm_Operations_Sales_Order.Country = Country
        Frm_Operations_Sales_Order.Client_Discount = "0"

        Frm_Operations_Sales_Order.T_S_Barcode.Focus()

        Frm_Operations_Sales_Order.Show()
        ' The warehouse is copied from this form's picker after the sales order is shown. It is
        ' empty when selling from the source warehouse is enabled.
        Frm_Operations_Sales_Order.CB_Warehouse.Text = CB_Warehouse.Text
    End Sub
    ''' <summary>
    ''' Reads the order's contact fields from the DG_Main row at Count, then finds or creates the
    ''' matching client and leaves its id in C_ID. Matching tries mobile (longer than 5 characters),
    ''' then email (longer than 5), then name. The name match applies only when the order has no
    ''' email and a mobile of "0" and the client also has short email and mobile. With no match, a
    ''' new client is inserted in group Shopify.
    ''' </summary>
    Sub Check_Client()
        ' Cell positions: 2 date, 3 name, 4 email, 5 phone, 6 address, 7 payment method, 8 billing
        ' country, 9 currency and 10 shipping country. Reads that throw, such as a cell with no
        ' value, fall back to the defaults in each Catch.
        Sale_Date = DG_Main.Item(2, Count).Value.ToString

        Try
            Email = DG_Main.Item(4, Count).Value.ToString
        Catch
            Email = ""
        End Try
        Try
            Mobile = DG_Main.Item(5, Count).Value.ToString
        Catch
            Mobile = "0"
        End Try
        Try

            Client_Name = DG_Main.Item(3, Count).Value.ToString

        Catch
            Client_Name = ""
        End Try
        Try
            Address = DG_Main.Item(6, Count).Value.ToString
        Catch
            Address = ""
        End Try
        Payment_Method = DG_Main.Item(7, Count).Value.ToString
        Try
            ' The shipping country is preferred. The billing country in cell 8 is used only when
            ' reading cell 10 throws.
            Country = DG_Main.Item(10, Count).Value.ToString
        Catch
            Country = DG_Main.Item(8, Count).Value.ToString
        End Try

        Currency = DG_Main.Item(9, Count).Value.ToString
        ' "null" texts are normalised: a "null" mobile becomes "0" and a "null" email becomes
        ' empty. A leading plus is stripped, so "+123456" is matched as "123456". Shopify phones
        ' already had their plus turned into 00.
        If Mobile = "null" Then
            Mobile = "0"
        End If
        If Email = "null" Then
            Email = ""
        End If
        If Mobile.StartsWith("+") Then
            Mobile = Mobile.Replace("+", "")
        End If
        ' The length condition keeps short or placeholder mobiles, such as "0", from matching
        ' every client stored without a real number. The email query below uses the same guard.
        sql = "Select ID from Clients where Mobile=@Mobile and len(mobile)>5  and delete_Flag='0' "


        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = Mobile
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        If dt.Rows.Count = 0 Then
            sql = "Select ID from Clients where Email=@Email and len(email)>5 and delete_Flag='0' "


            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = Email
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            If dt2.Rows.Count > 0 Then
                C_ID = dt2.Rows(0).Item("ID")
            Else
                ' The @Email='' and @Mobile='0' conditions make this query return nothing unless
                ' the order had neither contact detail. In that case a client with the same name
                ' and no usable contact details is reused.
                sql = "Select ID from Clients where Name=@Name  and delete_Flag='0' and len(email)<5 and len(mobile)<5 and @Email='' and @Mobile='0' "


                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = Client_Name
                cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = Email
                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = Mobile
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt3 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt3)
                con.Close()
                If dt3.Rows.Count > 0 Then

                    C_ID = dt3.Rows(0).Item("ID")
                Else

                    sql = "insert into Clients ( Country,Last_Transaction_Date,Warehouse,Cloud_C_ID,Ring_Size,BDAY_FLAG,Block_Client,Name,account_balance,Account_balance_Gold, mobile,mobile2,email,address,Active_Date,remarks,delete_flag,DOB, Fidelity_Discount,Code,Groups,Reference)  values (@Country,@Last_Transaction_Date,@Warehouse, @Cloud_C_ID,@Ring_Size,@BDAY_FLAG,@Block_Client,@Name,@account_balance,@Account_balance_Gold, @mobile,@mobile2,@email,@address,@Active_Date,@remarks,@delete_flag,@DOB, @Fidelity_Discount,@Code,@Groups,@Reference) ; SELECT SCOPE_IDENTITY()"


                    cmd = New SqlClient.SqlCommand(sql, con)

                    cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = ""
                    cmd.Parameters.Add("@Cloud_C_ID", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = Client_Name

                    cmd.Parameters.Add("@Ring_Size", SqlDbType.NVarChar).Value = ""
                    cmd.Parameters.Add("@BDAY_FLAG", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Block_Client", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@account_balance", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Account_balance_Gold", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@mobile", SqlDbType.NVarChar).Value = Mobile
                    cmd.Parameters.Add("@mobile2", SqlDbType.NVarChar).Value = ""
                    cmd.Parameters.Add("@email", SqlDbType.NVarChar).Value = Email
                    cmd.Parameters.Add("@Country", SqlDbType.NVarChar).Value = Country
                    cmd.Parameters.Add("@address", SqlDbType.NVarChar).Value = Address
                    cmd.Parameters.Add("@Active_Date", SqlDbType.NVarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Last_Transaction_Date", SqlDbType.NVarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@remarks", SqlDbType.NVarChar).Value = "Shopify Client"
                    cmd.Parameters.Add("@delete_flag", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@DOB", SqlDbType.NVarChar).Value = CStr(Today)
                    cmd.Parameters.Add("@Fidelity_Discount", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Code", SqlDbType.NVarChar).Value = ""
                    cmd.Parameters.Add("@Groups", SqlDbType.NVarChar).Value = "Shopify"
                    cmd.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = ""

                    con.Open()
                    ' SCOPE_IDENTITY comes back as a decimal and is stored in the string field
                    ' C_ID.
                    C_ID = cmd.ExecuteScalar()
                    con.Close()

                End If
            End If
        Else
            C_ID = dt.Rows(0).Item("ID")

        End If

    End Sub

    ''' <summary>
    ''' Adds one DG_Main row per cached WooCommerce order, with billing contact and address, payment
    ''' title, billing and shipping country, shipping total and store status. The values are
    ''' positional. "Select" comes first so the order id is the second value, matching the cell
    ''' index 1 that the selection and import routines read. No Processed or Pending check is done
    ''' here.
    ''' </summary>
    Private Sub AddRowsInOrderDataGridview()
        ' Add the orders to the DataGridView
        For Each order As Orders In orders
            DG_Main.Rows.Add(New String() {"Select", order.id, order.date_created, $"{order.billing.first_name} {order.billing.last_name}", order.billing.email, order.billing.phone, $"{order.billing.address_1} {order.billing.address_2}", order.payment_method_title, order.billing.country, order.currency, order.shipping.country, order.shipping_total, order.status})
        Next
    End Sub
    ''' <summary>
    ''' Fetches WooCommerce customers in one request without paging and replaces the customers list
    ''' only on a 200 response. Exceptions go to debug output.
    ''' </summary>
    Private Sub ListAllCustomers()
        Try
            Dim client As RestClient = New RestClient($"{Frm_Main.Website_Integration_URL}{"/wp-json/wc/v3/customers"}")
            Dim request As RestRequest = New RestRequest(Method.GET)
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            Dim byteArray As Byte() = System.Text.Encoding.UTF8.GetBytes($"{Frm_Main.Website_Integration_key}:{Frm_Main.Website_Integration_Secret}")
            Dim encodedData As String = System.Convert.ToBase64String(byteArray)

            request.AddHeader("Authorization", $"Basic {encodedData}")

            Dim response As IRestResponse = client.Execute(request)

            If response.StatusCode = System.Net.HttpStatusCode.OK Then
                customers = JsonConvert.DeserializeObject(Of List(Of Customers))(response.Content)

            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Single WooCommerce orders request without a date filter or paging. On 200 it replaces the
    ''' cached orders and adds them to DG_Main.
    ''' </summary>
    Private Sub ListAllOrders()
        Try
            Dim client As RestClient = New RestClient($"{Frm_Main.Website_Integration_URL}{"/wp-json/wc/v3/orders"}")
            Dim request As RestRequest = New RestRequest(Method.GET)
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            Dim byteArray As Byte() = System.Text.Encoding.UTF8.GetBytes($"{Frm_Main.Website_Integration_key}:{Frm_Main.Website_Integration_Secret}")
            Dim encodedData As String = System.Convert.ToBase64String(byteArray)

            request.AddHeader("Authorization", $"Basic {encodedData}")

            Dim response As IRestResponse = client.Execute(request)

            If response.StatusCode = System.Net.HttpStatusCode.OK Then
                orders = JsonConvert.DeserializeObject(Of List(Of Orders))(response.Content)
                AddRowsInOrderDataGridview()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the inventory maintenance form, bringing it forward if it is already open. It fills
    ''' the form's product and variant id search boxes from the selected detail row, clears its
    ''' warehouse search text and runs its search.
    ''' </summary>
    Private Sub DG_Details_DoubleClick(sender As Object, e As EventArgs) Handles DG_Details.DoubleClick
        If Application.OpenForms().OfType(Of Frm_Operations_Inventory_Maintenance_Production).Any Then
            Frm_Operations_Inventory_Maintenance_Production.BringToFront()
            Frm_Operations_Inventory_Maintenance_Production.Show()
        Else
            Frm_Operations_Inventory_Maintenance_Production.Show()
        End If
        Frm_Operations_Inventory_Maintenance_Production.T_S_PRODUCT_ID.Text = DG_Details.Item("productid", DG_Details.SelectedRows(0).Index).Value.ToString
        Frm_Operations_Inventory_Maintenance_Production.T_S_VARIANT_ID.Text = DG_Details.Item("variantid", DG_Details.SelectedRows(0).Index).Value.ToString
        Frm_Operations_Inventory_Maintenance_Production.CB_Warehouse_Search.Text = ""
        Frm_Operations_Inventory_Maintenance_Production.B_Search_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Returns the first variation of the product whose description contains keyWord, or Nothing
    ''' when the request isn't 200 or nothing matches. ConfigureAwait(False) lets the continuation
    ''' run without the UI thread, which allows Pass_Sold_Items to wait on Result from the UI
    ''' thread.
    ''' </summary>
    Public Async Function ReturnSingleVariantByKeyWordWooCommerce(ByVal productId As String, ByVal variantId As String, ByVal keyWord As String) As Task(Of ProductVariations)
        Dim productVariationsList As New List(Of ProductVariations)()
        Try
            Dim client As RestClient = New RestClient($"{Frm_Main.Website_Integration_URL}{$"/wp-json/wc/v3/products/{productId}/variations"}")
            Dim request As RestRequest = New RestRequest(Method.GET)
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            Dim byteArray As Byte() = System.Text.Encoding.UTF8.GetBytes($"{Frm_Main.Website_Integration_key}:{Frm_Main.Website_Integration_Secret}")
            Dim encodedData As String = System.Convert.ToBase64String(byteArray)

            request.AddHeader("Authorization", $"Basic {encodedData}")

            Dim response As IRestResponse = Await client.ExecuteTaskAsync(request).ConfigureAwait(False)

            If response.StatusCode = System.Net.HttpStatusCode.OK Then
                productVariationsList = JsonConvert.DeserializeObject(Of List(Of ProductVariations))(response.Content)
                ' Contains is case-sensitive, so the keyword "Single" doesn't match a description
                ' that only has "single".
                productVariationsList = productVariationsList.Where(Function(item) item.description.Contains(keyWord)).ToList()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        Return productVariationsList.FirstOrDefault()
    End Function

End Class
