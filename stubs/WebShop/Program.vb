' Stand-in for the online shop the program syncs with: the Shopify Admin REST API (https://<host:port>/admin/api/<version>/...)
' and the WooCommerce REST API v3 (<url>/wp-json/wc/v3/...), the routes the program calls and those a shop's customer uses.
' Usage: WebShop <port> <folder>
' Listens on 127.0.0.1:<port> over HTTPS: it makes a self-signed certificate for 127.0.0.1 at each start and writes it to
' <folder>/webshop-cert.pem for the caller to trust (cert-sync --user); openssl-tls1.cnf beside it lets old TLS through.
' It keeps in memory what it is sent and answers from that (any key, secret or token is taken):
'   Shopify  products.json GET/POST, products/<id>.json GET/PUT, products/<id>/variants.json GET, variants/<id>.json GET/PUT,
'            locations.json GET, inventory_levels.json GET, inventory_levels/set.json POST/PUT, orders.json GET/POST,
'            orders/<id>.json GET, customers.json GET
'   WooCommerce  products GET/POST, products/<id> GET, products/<id>/variations GET/POST, orders GET/POST, orders/<id> GET,
'            customers GET/POST
' A new product's variants get an inventory item each; the shop has one location, as every shop has. An order POSTed
' (the shop's customer buying) takes its lines' titles, SKUs and prices from the products it names, and its customer is
' kept (matched by email).
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports System.Security.Authentication
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Text.Json.Nodes
Imports System.Text.RegularExpressions
Imports System.Threading
Imports System.Web

Module Program
    Private ReadOnly Shop As New Dictionary(Of String, List(Of JsonObject))
    Private ReadOnly Levels As New Dictionary(Of String, Long) ' "<inventory item id>:<location id>" -> available
    Private LastId As Long = 1000
    Private Certificate As X509Certificate2

    <DllImport("libc")>
    Private Function setenv(name As String, value As String, overwrite As Integer) As Integer
    End Function

    Function Main(args As String()) As Integer
        Dim port As Integer
        If args.Length < 2 OrElse Not Integer.TryParse(args(0), port) Then
            Console.Error.WriteLine("usage: WebShop <port> <folder>")
            Return 2
        End If
        Dim folder = Directory.CreateDirectory(Path.GetFullPath(args(1))).FullName
        setenv("OPENSSL_CONF", Path.Combine(AppContext.BaseDirectory, "openssl-tls1.cnf"), 1)
        ' A name of its own for each stand-in and start: cert-sync drops a certificate whose name it already holds.
        Dim request As New CertificateRequest("CN=127.0.0.1, OU=WebShop " & Date.Now.ToString("yyyyMMddHHmmssfff"), RSA.Create(2048), HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1)
        Dim names As New SubjectAlternativeNameBuilder()
        names.AddIpAddress(IPAddress.Loopback)
        request.CertificateExtensions.Add(names.Build())
        Certificate = request.CreateSelfSigned(DateTimeOffset.Now, DateTimeOffset.Now.AddYears(1))
        File.WriteAllText(Path.Combine(folder, "webshop-cert.pem"), Certificate.ExportCertificatePem() & vbLf)
        Add("shopify/locations", New JsonObject From {{"name", "Shop location"}, {"active", True}})
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("[webshop] listening on https://127.0.0.1:" & port)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim th As New Thread(Sub() Serve(client)) With {.IsBackground = True}
            th.Start()
        Loop
    End Function

    ' One request a connection (the answer says Connection: close).
    Private Sub Serve(client As TcpClient)
        Using client
            Try
                Dim tls As New SslStream(client.GetStream())
                tls.AuthenticateAsServer(Certificate, False, SslProtocols.Tls Or SslProtocols.Tls11 Or SslProtocols.Tls12 Or SslProtocols.Tls13, False)
                Dim first = ReadLine(tls).Split(" "c)
                Dim headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                Do
                    Dim h = ReadLine(tls)
                    If h = "" Then Exit Do
                    headers(h.Substring(0, h.IndexOf(":"c))) = h.Substring(h.IndexOf(":"c) + 1).Trim()
                Loop
                If headers.ContainsKey("Expect") Then Send(tls, "100 Continue", Nothing)
                ' The body is read only by its Content-Length, so a chunked request body, which a
                ' real shop's HTTP server accepts, leaves this array empty and the request is
                ' handled as if nothing had been sent.
                Dim body(If(headers.ContainsKey("Content-Length"), CInt(headers("Content-Length")), 0) - 1) As Byte
                Dim got = 0
                While got < body.Length
                    got += tls.Read(body, got, body.Length - got)
                End While
                Dim url As New Uri("https://127.0.0.1" & first(1))
                Dim status As String = "200 OK"
                Dim answer As JsonNode
                Try
                    SyncLock Shop
                        answer = Route(first(0).ToUpperInvariant(), url.AbsolutePath, HttpUtility.ParseQueryString(url.Query),
                                       If(body.Length > 0, JsonNode.Parse(body), Nothing), status)
                    End SyncLock
                Catch ex As Exception When Not TypeOf ex Is IOException ' a body or query the shop can't read
                    answer = Fail(status, "400 Bad Request", ex.Message)
                End Try
                Console.WriteLine("[webshop] " & first(0) & " " & first(1) & " -> " & status)
                Send(tls, status, answer.ToJsonString(New Text.Json.JsonSerializerOptions With {.Encoder = Text.Encodings.Web.JavaScriptEncoder.UnsafeRelaxedJsonEscaping}))
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is AuthenticationException
                Console.WriteLine("[webshop] " & ex.Message)
            End Try
        End Using
    End Sub

    Private Function ReadLine(s As Stream) As String
        Dim bytes As New List(Of Byte)
        Do
            Dim b = s.ReadByte()
            If b < 0 Then Throw New IOException("connection closed")
            If b = 10 Then Return Encoding.UTF8.GetString(bytes.ToArray()).TrimEnd(vbCr(0))
            bytes.Add(CByte(b))
        Loop
    End Function

    Private Sub Send(s As Stream, status As String, json As String)
        Dim body = Encoding.UTF8.GetBytes(If(json, ""))
        Dim head = "HTTP/1.1 " & status & vbCrLf & If(json Is Nothing, "", "Content-Type: application/json; charset=utf-8" & vbCrLf &
                   "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf) & vbCrLf
        s.Write(Encoding.ASCII.GetBytes(head))
        s.Write(body)
        s.Flush()
    End Sub

    Private Function Route(verb As String, path As String, q As Specialized.NameValueCollection, body As JsonNode, ByRef status As String) As JsonNode
        Dim m = Regex.Match(path, "^/admin/api/[^/]+/(.+)\.json$")
        If m.Success Then Return Shopify(verb, m.Groups(1).Value.Split("/"c), q, body, status)
        m = Regex.Match(path, "^/wp-json/wc/v3/(.+?)/?$")
        If m.Success Then Return Woo(verb, m.Groups(1).Value.Split("/"c), q, body, status)
        Return Fail(status, "404 Not Found", "Not Found")
    End Function

    Private Function Shopify(verb As String, p As String(), q As Specialized.NameValueCollection, body As JsonNode, ByRef status As String) As JsonNode
        Dim route = verb & " " & p(0) & If(p.Length > 1, "/" & If(IsNumeric(p(1)), "#", p(1)), "") & If(p.Length > 2, "/" & p(2), "")
        Dim one As JsonObject = If(p.Length > 1 AndAlso IsNumeric(p(1)), Find("shopify/" & p(0), p(1)), Nothing)
        If p.Length > 1 AndAlso IsNumeric(p(1)) AndAlso one Is Nothing Then Return Fail(status, "404 Not Found", "Not Found")
        Select Case route
            Case "GET products", "GET orders", "GET locations", "GET customers"
                Dim list = Shop.GetValueOrDefault("shopify/" & p(0), New List(Of JsonObject)).AsEnumerable()
                If p(0) = "orders" AndAlso q("status") <> "any" Then list = list.Where(Function(o) o("cancelled_at") Is Nothing AndAlso o("closed_at") Is Nothing)
                If p(0) = "products" AndAlso q("status") IsNot Nothing Then list = list.Where(Function(o) q("status").Split(","c).Contains(S(o("status"))))
                If q("since_id") IsNot Nothing Then list = list.Where(Function(o) CLng(o("id")) > CLng(q("since_id")))
                If q("created_at_min") IsNot Nothing Then list = list.Where(Function(o) DateTimeOffset.Parse(S(o("created_at"))) >= DateTimeOffset.Parse(q("created_at_min")))
                If q("created_at_max") IsNot Nothing Then list = list.Where(Function(o) DateTimeOffset.Parse(S(o("created_at"))) <= DateTimeOffset.Parse(q("created_at_max")))
                ' A list comes back as one page of up to limit items, with no 250 ceiling and no
                ' Link header carrying page_info cursors, both of which Shopify applies to its
                ' list answers.
                Return New JsonObject From {{p(0), New JsonArray(list.Take(If(q("limit") Is Nothing, 50, CInt(q("limit")))).Select(Function(o) o.DeepClone()).ToArray())}}
            Case "GET products/#", "GET orders/#", "GET variants/#"
                Return New JsonObject From {{p(0).TrimEnd("s"c), one.DeepClone()}}
            Case "GET products/#/variants"
                Return New JsonObject From {{"variants", one("variants").DeepClone()}}
            Case "POST products"
                status = "201 Created"
                Dim product = Add("shopify/products", body("product").AsObject())
                Defaults(product, ("title", ""), ("body_html", ""), ("product_type", ""), ("vendor", ""), ("status", "active"), ("tags", ""))
                product("created_at") = Now.ToString("yyyy-MM-ddTHH:mm:sszzz")
                If product("variants") Is Nothing Then product("variants") = New JsonArray(New JsonObject)
                For Each v In product("variants").AsArray()
                    NewVariant(product, v.AsObject())
                Next
                For Each image In If(product("images")?.AsArray(), New JsonArray())
                    image("id") = NextId() : image("product_id") = product("id").DeepClone() : image.AsObject().Remove("attachment")
                Next
                Return New JsonObject From {{"product", product.DeepClone()}}
            Case "PUT products/#"
                ' Variants left out of the sent variants array stay on the product here, while
                ' Shopify deletes a product's variants that such an array leaves out.
                For Each f In body("product").AsObject().ToList()
                    If f.Key = "variants" Then
                        For Each v In f.Value.AsArray()
                            Dim known = one("variants").AsArray().FirstOrDefault(Function(x) v("id") IsNot Nothing AndAlso S(x("id")) = S(v("id")))
                            If known Is Nothing Then
                                Dim added = v.DeepClone().AsObject()
                                one("variants").AsArray().Add(added)
                                NewVariant(one, added)
                            Else
                                Merge(known.AsObject(), v.AsObject())
                            End If
                        Next
                    ElseIf f.Key <> "id" Then
                        one(f.Key) = f.Value?.DeepClone()
                    End If
                Next
                Return New JsonObject From {{"product", one.DeepClone()}}
            Case "PUT variants/#"
                Merge(one, body("variant").AsObject())
                Return New JsonObject From {{"variant", one.DeepClone()}}
            Case "GET inventory_levels"
                Dim items = If(q("inventory_item_ids"), "").Split(","c)
                Return New JsonObject From {{"inventory_levels", New JsonArray(Levels.Where(Function(l) items.Contains(l.Key.Split(":"c)(0))).Select(
                    Function(l) CType(New JsonObject From {{"inventory_item_id", CLng(l.Key.Split(":"c)(0))}, {"location_id", CLng(l.Key.Split(":"c)(1))}, {"available", l.Value}}, JsonNode)).ToArray())}}
            ' The set call is taken by PUT as well as POST, while Shopify defines it for POST
            ' only.
            Case "POST inventory_levels/set", "PUT inventory_levels/set"
                Dim item = S(body("inventory_item_id")), location = S(body("location_id"))
                Dim v = AllVariants().FirstOrDefault(Function(x) S(x("inventory_item_id")) = item)
                If v Is Nothing OrElse Find("shopify/locations", location) Is Nothing Then Return Fail(status, "422 Unprocessable Entity", "Inventory item or location does not exist")
                Levels(item & ":" & location) = CLng(S(body("available")))
                v("inventory_quantity") = Levels.Where(Function(l) l.Key.StartsWith(item & ":")).Sum(Function(l) l.Value)
                Return New JsonObject From {{"inventory_level", New JsonObject From {{"inventory_item_id", CLng(item)}, {"location_id", CLng(location)}, {"available", Levels(item & ":" & location)}}}}
            Case "POST orders"
                status = "201 Created"
                Return New JsonObject From {{"order", ShopifyOrder(body("order").AsObject()).DeepClone()}}
        End Select
        Return Fail(status, "404 Not Found", "Not Found")
    End Function

    Private Sub NewVariant(product As JsonObject, v As JsonObject)
        v("id") = NextId() : v("product_id") = product("id").DeepClone() : v("inventory_item_id") = NextId() : v("inventory_quantity") = 0
        Defaults(v, ("title", "Default Title"), ("price", "0.00"), ("sku", ""))
        If v("option1") Is Nothing Then v("option1") = S(v("title"))
    End Sub

    Private Function ShopifyOrder(order As JsonObject) As JsonObject
        Add("shopify/orders", order)
        order("order_number") = Shop("shopify/orders").Count + 1000
        order("name") = "#" & S(order("order_number"))
        order("created_at") = Now.ToString("yyyy-MM-ddTHH:mm:sszzz")
        Defaults(order, ("currency", "USD"), ("tags", ""), ("cancelled_at", Nothing), ("closed_at", Nothing), ("financial_status", "paid"), ("shipping_address", Nothing))
        For Each key In {"payment_gateway_names", "shipping_lines", "line_items"}
            If order(key) Is Nothing Then order(key) = New JsonArray()
        Next
        Dim total As Decimal = 0
        For Each line In order("line_items").AsArray()
            line("id") = NextId()
            Dim v = AllVariants().FirstOrDefault(Function(x) line("variant_id") IsNot Nothing AndAlso S(x("id")) = S(line("variant_id")))
            Dim product = If(v Is Nothing, Nothing, Find("shopify/products", S(v("product_id"))))
            Defaults(line.AsObject(), ("variant_id", Nothing), ("product_id", v?("product_id")?.DeepClone()), ("title", If(product Is Nothing, "", S(product("title")))),
                     ("variant_title", If(v Is Nothing OrElse S(v("title")) = "Default Title", Nothing, v("title").DeepClone())),
                     ("sku", If(v Is Nothing, "", S(v("sku")))), ("price", If(v Is Nothing, "0.00", S(v("price")))), ("quantity", 1))
            If line("discount_allocations") Is Nothing Then line("discount_allocations") = New JsonArray()
            total += Dec(line("price")) * CInt(S(line("quantity"))) - line("discount_allocations").AsArray().Sum(Function(d) Dec(d("amount")))
        Next
        total += order("shipping_lines").AsArray().Sum(Function(s) Dec(s("price")))
        order("total_price") = total.ToString("0.00", Globalization.CultureInfo.InvariantCulture)
        order("current_total_price") = S(order("total_price"))
        If order("customer") IsNot Nothing Then
            Dim c = order("customer").AsObject()
            Dim known = Shop.GetValueOrDefault("shopify/customers", New List(Of JsonObject)).FirstOrDefault(Function(x) c("email") IsNot Nothing AndAlso S(x("email")) = S(c("email")))
            If known Is Nothing Then
                known = Add("shopify/customers", c.DeepClone().AsObject())
                Defaults(known, ("first_name", ""), ("last_name", ""), ("email", Nothing), ("phone", Nothing))
                Dim address = If(known("default_address"), If(order("shipping_address"), New JsonObject)).DeepClone().AsObject()
                Defaults(address, ("address1", ""), ("address2", ""), ("city", ""), ("province", ""), ("country", ""), ("phone", Nothing))
                known("default_address") = address
            End If
            order("customer") = known.DeepClone()
        End If
        Return order
    End Function

    Private Function Woo(verb As String, p As String(), q As Specialized.NameValueCollection, body As JsonNode, ByRef status As String) As JsonNode
        Dim route = verb & " " & p(0) & If(p.Length > 1, "/#", "") & If(p.Length > 2, "/" & p(2), "")
        Dim one As JsonObject = If(p.Length > 1, Find("wc/" & p(0), p(1)), Nothing)
        ' Errors here take the shape {"errors": message}, not WordPress REST's shape with code,
        ' message and data.status fields, which WooCommerce uses for its invalid-ID and no-route
        ' answers.
        If p.Length > 1 AndAlso one Is Nothing Then Return Fail(status, "404 Not Found", "Invalid ID.")
        Select Case route
            Case "GET orders", "GET customers", "GET products", "GET products/#/variations"
                Dim list = If(one Is Nothing, Shop.GetValueOrDefault("wc/" & p(0), New List(Of JsonObject)), one("variations").AsArray().Select(Function(v) v.AsObject())).AsEnumerable()
                If q("after") IsNot Nothing Then list = list.Where(Function(o) Date.Parse(S(o("date_created"))) > Date.Parse(q("after")))
                If q("before") IsNot Nothing Then list = list.Where(Function(o) Date.Parse(S(o("date_created"))) < Date.Parse(q("before")))
                Dim perPage = If(q("per_page") Is Nothing, 10, CInt(q("per_page"))), page = If(q("page") Is Nothing, 1, CInt(q("page")))
                ' No X-WP-Total or X-WP-TotalPages headers are sent, though WooCommerce adds both
                ' to list answers. A caller here can find the last page only by getting a short or
                ' empty one.
                Return New JsonArray(list.Reverse().Skip((page - 1) * perPage).Take(perPage).Select(Function(o) o.DeepClone()).ToArray())
            Case "GET orders/#", "GET products/#"
                Return one.DeepClone()
            Case "POST customers", "POST products"
                status = "201 Created"
                ' Customers are stored without any check on email. WooCommerce refuses a customer
                ' with no email or with an email already registered, while here blanks get a
                ' default of "" and duplicates are both kept.
                Dim created = Add("wc/" & p(0), body.AsObject())
                created("date_created") = Now.ToString("yyyy-MM-ddTHH:mm:ss")
                If p(0) = "products" Then
                    Defaults(created, ("name", ""), ("sku", ""), ("regular_price", ""))
                    created("price") = S(created("regular_price")) : created("variations") = New JsonArray()
                Else
                    Defaults(created, ("email", ""), ("first_name", ""), ("last_name", ""))
                    created("billing") = WooAddress(created("billing"))
                End If
                Return created.DeepClone()
            Case "POST products/#/variations"
                status = "201 Created"
                Dim v = body.AsObject()
                v("id") = NextId() : v("date_created") = Now.ToString("yyyy-MM-ddTHH:mm:ss")
                Defaults(v, ("description", ""), ("sku", ""), ("regular_price", ""))
                v("price") = S(v("regular_price"))
                one("variations").AsArray().Add(v)
                Return v.DeepClone()
            Case "POST orders"
                status = "201 Created"
                Dim order = Add("wc/orders", body.AsObject())
                order("date_created") = Now.ToString("yyyy-MM-ddTHH:mm:ss")
                Defaults(order, ("status", "pending"), ("currency", "USD"), ("payment_method_title", ""))
                order("billing") = WooAddress(order("billing"))
                order("shipping") = WooAddress(order("shipping"))
                Dim customer = Shop.GetValueOrDefault("wc/customers", New List(Of JsonObject)).FirstOrDefault(Function(c) S(c("email")) <> "" AndAlso S(c("email")) = S(order("billing")("email")))
                order("customer_id") = If(customer Is Nothing, 0, CLng(customer("id")))
                If order("line_items") Is Nothing Then order("line_items") = New JsonArray()
                Dim total As Decimal = 0
                For Each line In order("line_items").AsArray()
                    line("id") = NextId()
                    Dim product = Find("wc/products", S(line("product_id")))
                    Dim variation = product?("variations").AsArray().FirstOrDefault(Function(v) line("variation_id") IsNot Nothing AndAlso S(v("id")) = S(line("variation_id")))
                    Dim sold As JsonNode = If(variation, product)
                    Defaults(line.AsObject(), ("variation_id", 0), ("quantity", 1), ("name", If(product Is Nothing, "", S(product("name")))), ("sku", If(sold Is Nothing, "", S(sold("sku")))))
                    If line("price") Is Nothing Then line("price") = If(sold Is Nothing, 0D, Dec(sold("price")))
                    line("total") = (Dec(line("price")) * CInt(S(line("quantity")))).ToString("0.00", Globalization.CultureInfo.InvariantCulture)
                    total += Dec(line("total"))
                Next
                Dim shipping As Decimal = If(order("shipping_lines")?.AsArray().Sum(Function(s) Dec(s("total"))), 0D)
                order("shipping_total") = shipping.ToString("0.00", Globalization.CultureInfo.InvariantCulture)
                order("total") = (total + shipping).ToString("0.00", Globalization.CultureInfo.InvariantCulture)
                Return order.DeepClone()
        End Select
        Return Fail(status, "404 Not Found", "No route was found matching the URL and request method.")
    End Function

    Private Function WooAddress(given As JsonNode) As JsonObject
        Dim address = If(given?.DeepClone(), New JsonObject).AsObject()
        Defaults(address, ("first_name", ""), ("last_name", ""), ("email", ""), ("phone", ""), ("address_1", ""), ("address_2", ""), ("city", ""), ("country", ""))
        Return address
    End Function

    Private Function Add(kind As String, o As JsonObject) As JsonObject
        If Not Shop.ContainsKey(kind) Then Shop(kind) = New List(Of JsonObject)
        o("id") = NextId()
        Shop(kind).Add(o)
        Return o
    End Function

    Private Function Find(kind As String, id As String) As JsonObject
        If kind = "shopify/variants" Then Return AllVariants().FirstOrDefault(Function(v) S(v("id")) = id)
        Return Shop.GetValueOrDefault(kind, New List(Of JsonObject)).FirstOrDefault(Function(o) S(o("id")) = id)
    End Function

    Private Function AllVariants() As IEnumerable(Of JsonObject)
        Return Shop.GetValueOrDefault("shopify/products", New List(Of JsonObject)).SelectMany(Function(p) p("variants").AsArray().Select(Function(v) v.AsObject()))
    End Function

    Private Function NextId() As Long
        LastId += 1
        Return LastId
    End Function

    ' Fields a real shop always sends back, with their values when the caller left them out.
    Private Sub Defaults(o As JsonObject, ParamArray fields() As (Key As String, Value As Object))
        For Each f In fields
            If Not o.ContainsKey(f.Key) Then o(f.Key) = If(TypeOf f.Value Is JsonNode, CType(f.Value, JsonNode), JsonNode.Parse(Text.Json.JsonSerializer.Serialize(f.Value)))
        Next
    End Sub

    Private Sub Merge(target As JsonObject, changes As JsonObject)
        For Each f In changes.ToList()
            If f.Key <> "id" Then target(f.Key) = f.Value?.DeepClone()
        Next
    End Sub

    ' A field's text: a string as it is, a number as written.
    Private Function S(n As JsonNode) As String
        If n Is Nothing Then Return Nothing
        Return If(n.GetValueKind() = Text.Json.JsonValueKind.String, n.GetValue(Of String)(), n.ToJsonString())
    End Function

    ' A price as the shops send it: a JSON number or a string with a dot.
    Private Function Dec(n As JsonNode) As Decimal
        Return If(n Is Nothing, 0D, Decimal.Parse(S(n), Globalization.CultureInfo.InvariantCulture))
    End Function

    Private Function Fail(ByRef status As String, code As String, message As String) As JsonNode
        status = code
        Return New JsonObject From {{"errors", message}}
    End Function
End Module
