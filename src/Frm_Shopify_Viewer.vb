' Lists online-store orders for a chosen range of days in DG_Main and the selected order's line
' items in DG_Details, using either the Shopify Admin REST API or the WooCommerce REST API
' depending on Frm_Main.Website_Integration_Type. B_Push loads the orders for the DTP_From to
' DTP_TO days. Clicking a main-grid row loads that order's items, and double-clicking an item
' passes its product and variant IDs to the inventory production form and runs its search.
' WooCommerce orders are deserialized into the shared orders list, which the row-click handler
' later searches by ID, while Shopify order details are fetched again on every click. Every
' request uses Basic authentication built from Frm_Main's key and secret. The Load handler must
' run before the Shopify listing, because that listing checks each order against Order_Main
' through the con connection created there.
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports RestSharp

Public Class Frm_Shopify_Viewer

Dim Count As Integer
    ''' <summary>
    ''' View_Orders_Shopify rebuilds sql, cmd and adp for every listed order, while con is created
    ''' once in the Load handler and is opened and closed around each query.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private C_ID As String
    Private Sale_Date As String
    Private Client_Name As String
    Private Address As String
    Private Mobile As String
    Private Email As String
    Private Barcode As String
    Private Qty_Sold As String

    Private orderid As String
    Private orderName As String

    Private Payment_Method As String
    Private Description As String
    Private Country As String
    Private Currency As String


    Private Product_id As String
    Private K As Integer
    Private Title As String
    Private Variant_Title As String
    Private Product_Price
    Private Variant_ID As String

    Private Tags As String
    Private Cost_Price As String

    Public customers As New List(Of Customers)
    Public productVariations As New List(Of ProductVariations)
    ''' <summary>
    ''' Holds the WooCommerce orders from the last listing, and Select_Main_Grid_WooCommerce looks
    ''' up line items here by order ID, so rows can only be expanded after WC_ListAllOrders or
    ''' ListAllOrders has filled it.
    ''' </summary>
    Public orders As New List(Of Orders)

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        If Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
            Download_Shopify_Products()
        ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then
            Download_WooCommerce_Products()
        End If

    End Sub
    Public Sub Download_Shopify_Products()

    End Sub
    Private Sub DG_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Details.CellContentClick

    End Sub
    Public Sub Download_WooCommerce_Products()

    End Sub
    Private Sub B_Push_Click(sender As Object, e As EventArgs) Handles B_Push.Click
        ' The integration type is upper-cased before comparing, so any casing of either name
        ' matches, and any other value makes the button do nothing.
        If Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
            View_Orders_Shopify()
        ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then
            View_Order_WooCommerce()
        End If
    End Sub
    Public Sub View_Order_WooCommerce()
        ' Unlike the Shopify view, DG_Main keeps its columns, and they are only added when no
        ' column named id exists yet, so repeated loads do not duplicate them.
        DG_Details.Rows.Clear()
        DG_Details.Columns.Clear()

        DG_Main.Rows.Clear()

        If DG_Main.Columns.Contains("id") = False Then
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
            WC_ListAllOrders()
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Pages through the WooCommerce orders endpoint 100 orders at a time for the chosen days, then
    ''' fills DG_Main from the collected list. Paging stops at the first empty page or at the first
    ''' non-OK status, and orders gathered before a failed page are still shown. For example, 230
    ''' matching orders come back as pages 1 to 3 (100, 100, 30), and page 4 returns an empty list,
    ''' which ends the loop.
    ''' </summary>
    Private Sub WC_ListAllOrders()

        Try
            ' From is pinned to 00:00:00 and To to 23:59:59 of their days, so choosing the same
            ' day in both pickers covers that whole day whatever time the pickers hold.
            Dim DTP_From_FixedTime As New DateTime(DTP_From.Value.Year, DTP_From.Value.Month, DTP_From.Value.Day, 0, 0, 0)
            Dim DTP_TO_FixedTime As New DateTime(DTP_TO.Value.Year, DTP_TO.Value.Month, DTP_TO.Value.Day, 23, 59, 59)

            Dim page As Integer = 1
            ' A new list is assigned before paging so that orders from an earlier run do not pile
            ' up with the new ones.
            Me.orders = New List(Of Orders)()

            While True
                ' Add pagination parameters to the API request
                Dim queryString As String = $"?after={DTP_From_FixedTime.ToString("yyyy-MM-ddTHH:mm:ss")}&before={DTP_TO_FixedTime.ToString("yyyy-MM-ddTHH:mm:ss")}&per_page=100&page={page}"

                ' Initialise RestSharp Client with pagination parameters
                Dim wc_orders As New RestClient($"{Frm_Main.Website_Integration_URL}/wp-json/wc/v3/orders{queryString}")
                Dim wc_orders_request As New RestRequest(Method.GET)

                ' Add authentication to the request
                System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
                ' The key and secret are joined as key:secret, UTF-8 encoded and Base64 encoded
                ' for the Basic header, and this is recomputed for every page.
                Dim plainTextBytes_ord As Byte() = System.Text.Encoding.UTF8.GetBytes($"{Frm_Main.Website_Integration_key}:{Frm_Main.Website_Integration_Secret}")
                Dim base64Credentials_ord As String = System.Convert.ToBase64String(plainTextBytes_ord)
                wc_orders_request.AddHeader("Authorization", $"Basic {base64Credentials_ord}")

                ' Execute request
                Dim WC_ordercontent As IRestResponse = wc_orders.Execute(wc_orders_request)

                ' Check status code
                If WC_ordercontent.StatusCode = System.Net.HttpStatusCode.OK Then
                    ' Parse the API response content
                    Dim ordersPage As List(Of Orders) = JsonConvert.DeserializeObject(Of List(Of Orders))(WC_ordercontent.Content)

                    ' Check if there are no more orders
                    If ordersPage.Count = 0 Then
                        Exit While
                    End If

                    ' Add orders from the current page
                    orders.AddRange(ordersPage)

                    ' Move to the next page
                    page += 1
                Else
                    ' Exit loop if the API request is not successful
                    Exit While
                End If
            End While

            ' Add rows to data grid view
            AddRowsInOrderDataGridview()
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub
    Private Sub AddRowsInOrderDataGridview()
        For Each order As Orders In orders
            DG_Main.Rows.Add(New String() {"Select",
            order.id,
            order.date_created,
            order.billing.first_name & " " & order.billing.last_name,
            order.billing.email,
            order.billing.phone,
            order.billing.address_1 & " " & order.billing.address_2,
          order.payment_method_title,
            order.billing.country,
            order.currency,
            order.shipping.country,
            order.shipping_total,
            order.status
            })
        Next
    End Sub

    ''' <summary>
    ''' Sends one request to the WooCommerce customers endpoint with no paging or filter and
    ''' replaces customers only on an OK status, so any failure leaves the previous list in place.
    ''' </summary>
    Private Sub ListAllCustomers()
        Try
            Dim wc_customers As New RestClient($"{Frm_Main.Website_Integration_URL}/wp-json/wc/v3/customers")
            Dim wc_customers_request As New RestRequest(Method.GET)
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
            Dim plainTextBytes_Cust As Byte() = System.Text.Encoding.UTF8.GetBytes($"{Frm_Main.Website_Integration_key}:{Frm_Main.Website_Integration_Secret}")
            Dim base64Credentials_Cus As String = System.Convert.ToBase64String(plainTextBytes_Cust)
            wc_customers_request.AddHeader("Authorization", $"Basic {base64Credentials_Cus}")
            Dim WC_customercontent As IRestResponse = wc_customers.Execute(wc_customers_request)
            If WC_customercontent.StatusCode = System.Net.HttpStatusCode.OK Then
                customers = JsonConvert.DeserializeObject(Of List(Of Customers))(WC_customercontent.Content)
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sends one unfiltered, unpaged request for WooCommerce orders, then replaces orders and fills
    ''' the grid on success, whereas WC_ListAllOrders is the date-filtered, paged form.
    ''' </summary>
    Private Sub ListAllOrders()
        Try
            Dim wc_orders As New RestClient($"{Frm_Main.Website_Integration_URL}/wp-json/wc/v3/orders")
            Dim wc_orders_request As New RestRequest(Method.GET)
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
            Dim plainTextBytes_ord As Byte() = System.Text.Encoding.UTF8.GetBytes($"{Frm_Main.Website_Integration_key}:{Frm_Main.Website_Integration_Secret}")
            Dim base64Credentials_ord As String = System.Convert.ToBase64String(plainTextBytes_ord)
            wc_orders_request.AddHeader("Authorization", $"Basic {base64Credentials_ord}")
            Dim WC_ordercontent As IRestResponse = wc_orders.Execute(wc_orders_request)
            If WC_ordercontent.StatusCode = System.Net.HttpStatusCode.OK Then
                orders = JsonConvert.DeserializeObject(Of List(Of Orders))(WC_ordercontent.Content)
                AddRowsInOrderDataGridview()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds DG_Main for Shopify: a button column named btn at index 0, then 17 text columns,
    ''' then one row per order in the date window. The loop writes cells by position (1 id, 2 date,
    ''' 3 name, 4 email, 5 phone, 6 address, 7 payment, 8 country, 9 currency, 10 shipping country,
    ''' 11 and 12 order name, 13 total, 14 tags, 16 cancelled_at, 17 shipping fees), so column order
    ''' must stay in step with those indexes and with Select_Main_Grid_Shopify, which reads the id
    ''' from column 1.
    ''' </summary>
    Public Sub View_Orders_Shopify()
        DG_Main.Rows.Clear()
        DG_Main.Columns.Clear()

        ' The button column is added before the request, so on an error response the grid is left
        ' holding only this column.
        Dim combo As New DataGridViewButtonColumn()
        DG_Main.Columns.Add(combo)
        combo.HeaderText = "Select"
        combo.Text = "Select"
        combo.Name = "btn"
        combo.UseColumnTextForButtonValue = True
        '-----------------------------------------------
        Dim DTP_From_Date As Date = New Date(DTP_From.Value.Year, DTP_From.Value.Month, DTP_From.Value.Day)
        Dim DTP_TO_Date As Date = New Date(DTP_TO.Value.Year, DTP_TO.Value.Month, DTP_TO.Value.Day)
        Dim hostname As String = Frm_Main.Website_Integration_URL
        Dim apiKey As String = Frm_Main.Website_Integration_key
        Dim password As String = Frm_Main.Website_Integration_Secret

        ' Initialise a new RestClient object with the API endpoint URL
        Dim Shopify_orders_client As New RestClient($"https://{hostname}/admin/api/2021-04/")

        ' Initialise a new RestRequest object with the orders endpoint and GET method
        Dim Shopify_Order_request As New RestRequest("orders.json", Method.GET)

        ' Add basic authentication credentials to the request header
        Dim base64EncodedCredentials_Ord As String = System.Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes($"{apiKey}:{password}"))
        Shopify_Order_request.AddHeader("Authorization", $"Basic {base64EncodedCredentials_Ord}")

        ' Add parameters to the request to filter orders created within the selected dates
        Shopify_Order_request.AddParameter("created_at_min", $"{DTP_From_Date.ToString("yyyy-MM-dd")}T00:00:00+14:00")
        ' Together with the +14:00 on the minimum, the -12:00 offset stretches the window across
        ' the widest UTC offsets, so no order placed on the chosen calendar days is missed in any
        ' zone. For example, a From day D starts at D-1 10:00 UTC, and a To day E ends at E+1
        ' 11:59:59 UTC. The window can also pull in orders from the day before or after in the
        ' shop's own zone.
        Shopify_Order_request.AddParameter("created_at_max", $"{DTP_TO_Date.ToString("yyyy-MM-dd")}T23:59:59-12:00")

        ' Add limit parameter
        Shopify_Order_request.AddParameter("limit", "250")
        ' Asking for any status returns open, closed and cancelled orders alike, and cancelled
        ' ones are then dropped in the loop unless CB_Show_Cancelled is ticked. Only this one
        ' request is sent, so no page after the first 250 orders is fetched.
        Shopify_Order_request.AddParameter("status", "any")

        ' Execute the request and store the response
        Dim Shopify_Order_response As RestResponse = Shopify_orders_client.Execute(Shopify_Order_request)

        ' Check if the response was successful
        If Shopify_Order_response.StatusCode <> System.Net.HttpStatusCode.OK Then
            ' If the response was not successful, print the status code and response body
            Debug.WriteLine("Received error response code: " & CInt(Shopify_Order_response.StatusCode))
            Debug.WriteLine("Response body:")
            Debug.WriteLine(Shopify_Order_response.Content)
            ' The error is also shown to the user, and the method exits before the text columns
            ' are added.
            LocalizedMsgBox("Received error response code: " & CInt(Shopify_Order_response.StatusCode) & "Response Body: " & Shopify_Order_response.Content)
            Exit Sub
        End If

        ' Extract the contents of the response
        Dim Shopify_Ord_results As String = Shopify_Order_response.Content
        Dim jsonObj As JObject = JObject.Parse(Shopify_Ord_results)
        ' This local orders shadows the form's orders field, so Shopify results are never stored
        ' in the field.
        Dim orders As JArray = jsonObj("orders")
        '-----------------------------------------
        ' Add columns to the DataGridView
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
        DG_Main.Columns.Add("Status", "Status")
        DG_Main.Columns.Add("cancelled_at", "cancelled_at")
        DG_Main.Columns.Add("shippingfees", "shippingfees")

        ' Add rows to the DataGridView for each order
        Dim i As Integer = 0
        ' i counts only the rows actually added, not the cancelled orders that are skipped, so
        ' Rows(i) is always the row just added for the current order.
        Dim row_no As Integer = 0

        ' Add rows to the DataGridView for each order
        For Each order As JObject In orders
            ' A JSON null cancelled_at turns into an empty string, so only orders that carry a
            ' cancellation time are skipped.
            If CB_Show_Cancelled.Checked = False AndAlso order("cancelled_at").ToString <> "" Then
                Continue For
            End If
            DG_Main.Rows.Add()
            Dim id As String = order("id").ToString()
            Dim created_at As String = order("created_at").ToString()
            DG_Main.Rows(i).Cells(1).Value = id
            DG_Main.Rows(i).Cells(2).Value = created_at
            '---------------------------------------------------------
            Dim firstName As String = ""
            Dim lastName As String = ""
            Dim email As String = ""
            Dim phone As String = ""
            Dim address As String = ""
            Dim city As String = ""
            Dim state As String = ""
            Dim country As String = ""
            ' Orders with no customer object leave the name, email, phone, address and country
            ' cells empty.
            Dim customer As JObject = order("customer")
            If customer IsNot Nothing Then
                firstName = customer("first_name").ToString()
                lastName = customer("last_name").ToString()
                ' Removes this placeholder text from the last name so that it does not appear in
                ' the customer name.
                lastName = Replace(lastName, "Please enter a last name", "")
                DG_Main.Rows(i).Cells(3).Value = firstName & " " & lastName
                ' Add email to DataGridView
                email = customer("email").ToString()
                DG_Main.Rows(i).Cells(4).Value = email
                ' Add phone to DataGridView
                phone = customer("phone").ToString()
                ' When the customer record has a blank phone, the phone from the default address
                ' is used instead.
                If phone.Trim = "" Then
                    Dim DEFA As JObject = customer("default_address")
                    phone = DEFA("phone").ToString()
                End If

                ' Every plus sign becomes 00, for example +12345 becomes 0012345.
                phone = Replace(phone, "+", "00")
                DG_Main.Rows(i).Cells(5).Value = phone
                ' The address cell joins address1, address2, city, province and country with
                ' spaces, and the default address's country also fills the Country column.
                address = customer("default_address")("address1").ToString()
                address = $"{address} {customer("default_address")("address2")}"
                city = customer("default_address")("city").ToString()
                state = customer("default_address")("province").ToString()
                country = customer("default_address")("country").ToString()

                DG_Main.Rows(i).Cells(6).Value = $"{address} {city} {state} {country}"
                DG_Main.Rows(i).Cells(8).Value = country

            End If
            '---------------------------------------------------------
            Dim PaymentMethod As String = String.Empty
            ' payment_gateway_names is a JSON array, so its text form carries brackets and quotes.
            ' These are stripped, so ["manual"] shows as manual, but any line breaks or
            ' indentation from the array's text stay in the value.
            PaymentMethod = order("payment_gateway_names").ToString()
            Try
                PaymentMethod = PaymentMethod.Replace("""", "")
                PaymentMethod = PaymentMethod.Replace("""", "")
                PaymentMethod = PaymentMethod.Replace("""", "")
                PaymentMethod = PaymentMethod.Replace("]", "")
                PaymentMethod = PaymentMethod.Replace("[", "")
            Catch ex As Exception
                Debug.Print(ex.Message)
            End Try
            '---------------------------------------------------------
            DG_Main.Rows(i).Cells(7).Value = PaymentMethod
            Dim currency As String = order("currency").ToString()
            DG_Main.Rows(i).Cells(9).Value = currency
            '------------------------------------------------------------
            Dim shipAddressCountry As String = String.Empty
            Try
                ' A missing shipping address leaves the Shipping Country cell empty, and any error
                ' while reading it is swallowed.
                Dim shippingAddress As JObject = order("shipping_address")
                If shippingAddress IsNot Nothing Then
                    shipAddressCountry = order("shipping_address")("country").ToString()
                End If

                DG_Main.Rows(i).Cells(10).Value = shipAddressCountry
            Catch
                shipAddressCountry = ""
            End Try
            '---------------------------------------------------------
            Dim order_number As String = order("name").ToString()
            ' The order's name field is written to column 11, repeated in column 12 below, and is
            ' also the key for the Order_Main lookup.
            DG_Main.Rows(i).Cells(11).Value = order_number
            '---------------------------------------------------------
            DG_Main.Rows(i).Cells(12).Value = order_number
            '---------------------------------------------------------
            Dim selling_price As String = order("current_total_price").ToString()
            DG_Main.Rows(i).Cells(13).Value = selling_price
            '---------------------------------------------------------
            DG_Main.Rows(i).Cells(14).Value = order("tags").ToString()
            '----------------------------------------------------------------
            sql = "Select Count(*) from Order_Main 
                where Shopify_Order_Name=@Shopify_Order_Name and Delete_Flag='0' "
            ' Counts the Order_Main rows with this order name whose Delete_Flag is '0'. A count of
            ' exactly 1 marks the order Processed. A count of 0, or any other count such as 2,
            ' marks it Pending and highlights the row yellow with black text.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Shopify_Order_Name", order_number)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable()
            ' The connection opens and closes once per listed order, so the listing makes one
            ' database round trip per order and fails if the Load handler has not created con.
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            If dt.Rows(0).ItemArray(0).ToString.Trim = "1" Then
                DG_Main.Rows(i).Cells("Status").Value = "Processed"
            Else
                DG_Main.Rows(i).Cells("Status").Value = "Pending"
                DG_Main.Rows(i).DefaultCellStyle.BackColor = System.Drawing.Color.Yellow
                DG_Main.Rows(i).DefaultCellStyle.ForeColor = System.Drawing.Color.Black
            End If
            '-----------------------------------------------------------------------------------------
            DG_Main.Rows(i).Cells(16).Value = order("cancelled_at").ToString()
            '-------------------------------------------------------------------------
            Dim Shipping_Country As String = String.Empty
            ' Each shipping line's price overwrites column 17, so the last line's price is what
            ' shows, and an order with no shipping lines leaves the cell empty.
            Dim shipping_lines = CType(order("shipping_lines"), JArray)
            For Each item As JObject In CType(shipping_lines, JArray)
                Shipping_Country = item("price").ToString()
                DG_Main.Rows(i).Cells(17).Value = Shipping_Country
            Next
            '--------------------------------------------------------------------
            i = i + 1
        Next

        Try
            ' Clears the default selection of the first row, and the empty Try covers a grid with
            ' no rows.
            DG_Main.Rows(0).Selected = False
        Catch
        End Try

        L_TOTAL_ORDERS.Text = "TOTAL ORDERS: " & DG_Main.Rows.Count.ToString

    End Sub
    ''' <summary>
    ''' Applies language, layout and hover-text settings, then creates con from the first
    ''' appSettings entry, which the Shopify listing needs for its Order_Main check.
    ''' </summary>
    Private Sub Frm_Shopify_Viewer_Load(sender As Object, e As EventArgs) Handles Me.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
    End Sub

    ''' <summary>
    ''' Shopify acts on a click in any cell and reads the selected row, while WooCommerce receives
    ''' the event arguments so it can act only on clicks in the button column.
    ''' </summary>
    Private Sub DG_Main_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Main.CellContentClick
        If Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
            Select_Main_Grid_Shopify()
        ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then
            Select_Main_Grid_WooCommerce(e)
        End If
    End Sub
    ''' <summary>
    ''' DG_Details is rebuilt with seven columns on every click, but it is only filled when column 0
    ''' of a data row is clicked. The order is found by ID in the orders list from the last listing,
    ''' and each of its line items costs one request to that product's variations endpoint, whose
    ''' matching variation supplies the Variant Title. A line item whose request throws or returns a
    ''' non-OK status is left out, and if no variation matches its variation_id the Variant Title
    ''' cell stays empty.
    ''' </summary>
    Public Sub Select_Main_Grid_WooCommerce(e As DataGridViewCellEventArgs)
        'If the data grid view is multiselect grid, the active row is not the selected row
        DG_Main.CurrentRow.Selected = True
        '-----------------------------------------------------------------------------------------
        DG_Details.Rows.Clear()
        DG_Details.Columns.Clear()
        DG_Details.Columns.Add("producttitle", "Product Title")
        DG_Details.Columns.Add("productsku", "Product SKU")
        DG_Details.Columns.Add("sellingprice", "Selling Price")
        DG_Details.Columns.Add("qty", "QTY Sold")
        DG_Details.Columns.Add("productid", "Product ID")
        DG_Details.Columns.Add("variant", "Variant Title")
        DG_Details.Columns.Add("variantid", "Variant ID")
        If e.ColumnIndex = 0 Then  'Button Column Index Name
            ' Handle button click here
            If e.RowIndex >= 0 Then ' Ensure a valid row was clicked
                If DG_Main.Rows.Count > 0 Then
                    ' Column 1 holds the order id written by AddRowsInOrderDataGridview, and it is
                    ' compared against each order's id in the orders list.
                    Dim orderId As Integer = CInt(DG_Main.Rows(e.RowIndex).Cells(1).Value)

                    ' Retrieve the corresponding order and access its line items
                    Dim lineaItems As List(Of OrderLineItems) = orders.FirstOrDefault(Function(item) item.id = orderId)?.line_items

                    ' Process the content...
                    DG_Details.Rows.Clear()
                    ' Rows are collected here and added with one AddRange after every variation
                    ' request has finished.
                    Dim rowsToAdd As New List(Of DataGridViewRow)()

                    ' If the line items are not null and not empty
                    If lineaItems IsNot Nothing Then
                        ' Loop through the line items and add them to the data grid view
                        For Each item As OrderLineItems In lineaItems
                            Dim productVariations As New List(Of ProductVariations)
                            Try
                                Dim wc_product_variations As New RestClient($"{Frm_Main.Website_Integration_URL}/wp-json/wc/v3/products/{item.product_id}/variations")
                                Dim wc_variation_request As New RestRequest(Method.GET)
                                System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
                                Dim plainTextBytes_ord As Byte() = System.Text.Encoding.UTF8.GetBytes($"{Frm_Main.Website_Integration_key}:{Frm_Main.Website_Integration_Secret}")
                                Dim base64Credentials_ord As String = System.Convert.ToBase64String(plainTextBytes_ord)
                                wc_variation_request.AddHeader("Authorization", $"Basic {base64Credentials_ord}")

                                Dim WC_Variationcontent As IRestResponse = wc_product_variations.Execute(wc_variation_request)
                                If WC_Variationcontent.StatusCode = System.Net.HttpStatusCode.OK Then
                                    productVariations = JsonConvert.DeserializeObject(Of List(Of ProductVariations))(WC_Variationcontent.Content)
                                    Dim Row As New DataGridViewRow()
                                    '-----------------------------------------------------------------
                                    Row.CreateCells(DG_Details, item.name, item.sku, item.price, item.quantity, item.product_id, productVariations.FirstOrDefault(Function(itm) itm.id = item.variation_id)?.description, item.variation_id)
                                    rowsToAdd.Add(Row)
                                End If

                            Catch ex As Exception
                                Debug.Print(ex.Message)
                            End Try

                        Next
                        ' Add all the rows at once
                        DG_Details.Rows.AddRange(rowsToAdd.ToArray())
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Fetches the full order for the selected DG_Main row from the Shopify single-order endpoint
    ''' and lists its line items in DG_Details, leaving column 0 as an empty SELECT column and
    ''' showing the discounted price in column 3. Any exception, such as a click on an empty grid,
    ''' is written to the debug output and can leave DG_Details partly built.
    ''' </summary>
    Public Sub Select_Main_Grid_Shopify()
        Try
            'If the data grid view is multiselect grid, the active row is not the selected row
            DG_Main.CurrentRow.Selected = True
            '-----------------------------------------------------------------------------------------
            DG_Details.Rows.Clear()
            DG_Details.Columns.Clear()

            ' Column 1 of the selected row holds the order id written by View_Orders_Shopify, and
            ' it is kept in the orderid field and forms the {id}.json request path.
            Dim Order_Name As Object = DG_Main.Item(1, DG_Main.SelectedRows(0).Index).Value.ToString
            orderid = Order_Name.ToString

            Dim hostname As String = Frm_Main.Website_Integration_URL
            Dim apiKey As String = Frm_Main.Website_Integration_key
            Dim password As String = Frm_Main.Website_Integration_Secret

            ' Initialise a new RestClient object with the API endpoint URL
            Dim Shopify_orders_client As New RestClient($"https://{hostname}/admin/api/2021-04/orders/")

            ' Initialise a new RestRequest object with the orders endpoint and GET method
            Dim Shopify_Order_request As New RestRequest($"{orderid}.json", Method.GET)

            ' Add basic authentication credentials to the request header
            Dim base64EncodedCredentials_Ord As String = System.Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes($"{apiKey}:{password}"))
            Shopify_Order_request.AddHeader("Authorization", $"Basic {base64EncodedCredentials_Ord}")

            ' Execute the request and store the response
            Dim Shopify_Order_response As RestResponse = Shopify_orders_client.Execute(Shopify_Order_request)

            ' Check if the response was successful
            If Shopify_Order_response.StatusCode <> System.Net.HttpStatusCode.OK Then
                ' If the response was not successful, print the status code and response body
                Debug.WriteLine("Received error response code: " & CInt(Shopify_Order_response.StatusCode))
                Debug.WriteLine("Response body:")
                Debug.WriteLine(Shopify_Order_response.Content)
                ' Unlike the listing, an error here is not shown to the user, and DG_Details is
                ' left with no columns.
                Exit Sub
            End If

            ' Extract the contents of the response
            Dim Shopify_Ord_results As String = Shopify_Order_response.Content
            Dim jsonObj As JObject = JObject.Parse(Shopify_Ord_results)
            Dim Order_Details As JObject = jsonObj("order")
            '-----------------------------------------
            ' Add columns to the DataGridView
            DG_Details.Columns.Add("SELECT", "SELECT")
            DG_Details.Columns.Add("producttitle", "Product Title")
            DG_Details.Columns.Add("productsku", "Product SKU")
            DG_Details.Columns.Add("sellingprice", "Selling Price")
            DG_Details.Columns.Add("qty", "QTY Sold")
            DG_Details.Columns.Add("productid", "Product ID")
            DG_Details.Columns.Add("variant", "Variant Title")
            DG_Details.Columns.Add("variantid", "Variant ID")
            '-----------------------------------------
            Dim lineitems = CType(Order_Details("line_items"), JArray)

            Dim index As Integer = 0
            For Each item As JObject In lineitems
                DG_Details.Rows.Add()
                DG_Details.Rows(index).Cells(1).Value = item("title").ToString()
                DG_Details.Rows(index).Cells(2).Value = item("sku").ToString()
                Dim price = item("price").ToString()
                ''---------------------------------------------------------------------------------------
                Dim totalDiscount As String = ""
                Dim discountAllocations As JArray = CType(item("discount_allocations"), JArray)
                ' Only the first discount allocation is subtracted, and since totalDiscount is
                ' never empty afterwards, the price is always rounded to 2 places. For example,
                ' price 50.00 with a first allocation of 7.50 gives 42.5, and with no allocations
                ' 19.999 becomes 20.
                If discountAllocations IsNot Nothing And discountAllocations.Count > 0 Then
                    Dim discountAllocation As JObject = discountAllocations(0)
                    totalDiscount = discountAllocation("amount").ToString()
                Else
                    totalDiscount = "0"
                End If

                Dim finalPrice As String = price
                If totalDiscount <> "" Then
                    finalPrice = Math.Round(CDbl(price) - CDbl(totalDiscount), 2)
                End If

                ''---------------------------------------------------------------------------------------
                DG_Details.Rows(index).Cells(3).Value = finalPrice
                DG_Details.Rows(index).Cells(4).Value = item("quantity").ToString()
                DG_Details.Rows(index).Cells(5).Value = item("product_id").ToString()
                DG_Details.Rows(index).Cells(6).Value = item("variant_title").ToString()
                DG_Details.Rows(index).Cells(7).Value = item("variant_id").ToString()

                index = index + 1
            Next
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Needs a selected DG_Details row. It copies that row's product and variant ids into the
    ''' inventory production form's default instance, clears its warehouse filter and runs its
    ''' search as if the button had been clicked.
    ''' </summary>
    Private Sub DG_Details_DoubleClick(sender As Object, e As EventArgs) Handles DG_Details.DoubleClick
        If Application.OpenForms.OfType(Of Frm_Operations_Inventory_Maintenance_Production).Any Then
            Frm_Operations_Inventory_Maintenance_Production.BringToFront()
        Else
            Frm_Operations_Inventory_Maintenance_Production.Show()
        End If
        Frm_Operations_Inventory_Maintenance_Production.T_S_PRODUCT_ID.Text = DG_Details.Item("productid", DG_Details.SelectedRows(0).Index).Value.ToString
        Frm_Operations_Inventory_Maintenance_Production.T_S_VARIANT_ID.Text = DG_Details.Item("variantid", DG_Details.SelectedRows(0).Index).Value.ToString
        Frm_Operations_Inventory_Maintenance_Production.CB_Warehouse_Search.Text = ""
        Frm_Operations_Inventory_Maintenance_Production.B_Search_Click(Nothing, Nothing)
    End Sub


End Class
