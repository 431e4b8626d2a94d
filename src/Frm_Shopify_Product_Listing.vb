' Lists the shop's active Shopify products in the DG grid and keeps local inventory and Shopify
' prices in step. FetchProducts pages through the Shopify admin REST products endpoint, and
' Button3, Button4 and B_Push call it and lay the grid out per variant or per product. Button3 and
' Button4 also look up a fixed local selling price into a system_price column. Button2 and Button5
' read that grid back by column name, push each nonzero system price to Shopify and log the
' change, while B_Update writes the Shopify product and variant IDs onto inventory rows matched by
' barcode. All handlers share one SqlConnection and one transaction field, opened per click and
' closed in each Finally, so the grid must be loaded by the matching handler before an update is
' run.
Imports System.ComponentModel
Imports System.Net
Imports System.Runtime.CompilerServices
Imports System.Security.Cryptography
Imports System.Text
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports RestSharp


Public Class Frm_Shopify_Product_Listing
    Dim Count As Integer
    Dim sql As String
    ''' <summary>
    ''' Created in the Load handler from the first appSettings entry; every handler opens it and its
    ''' Finally closes it, so it is closed between clicks.
    ''' </summary>
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    Dim C_ID, Sale_Date, Client_Name, Address, Mobile, Email, Barcode, Qty_Sold, orderid, orderName, Payment_Method, Description, Country, Currency As String
    ''' <summary>
    ''' Shared by every handler; each click begins a new one on the freshly opened connection, and
    ''' every command must be enlisted through cmd.Transaction or SqlClient refuses to run it while
    ''' the transaction is pending.
    ''' </summary>
    Dim transaction As SqlClient.SqlTransaction = Nothing
    ''' <summary>
    ''' Set to "0" when a handler starts its work and to "1" when it rolls back.
    ''' </summary>
    Dim Transaction_Failed As String = "0"
    Dim Product_id As String
    Dim K As Integer
    Dim Title, Variant_Title As String
    Dim Product_Price As Object, Variant_ID As String
    Dim Tags, Cost_Price As String
    Dim sinceID As String = "0"

    ''' <summary>
    ''' Pushes each row's system price to Shopify, per variant when the row has a variant ID and
    ''' otherwise per product, and writes one Shopify_Price_Update_Log row per push inside one
    ''' transaction. It reads the sku, variantId, id, price and system_price columns, so it needs
    ''' the per-variant layout from Button3.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim i As Integer = "0"

        Try

            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            con.Open()

            transaction = con.BeginTransaction()
            Transaction_Failed = "0"
            ' Do...Loop Until tests after the body, so an empty grid still reads row 0; that
            ' raises, and the Catch rolls back and shows the failure message.
            Do

                Dim BarCode As String = DG.Item("sku", i).Value.ToString()

                ' IDs are stored in the grid with a leading slash, so stripping it gives the bare
                ' numeric ID that the update calls and the log take.
                Dim Shopify_Variant_ID As String = Replace(DG.Item("variantId", i).Value.ToString(), "/", "")

                Dim Shopify_Product_ID As String = Replace(DG.Item("id", i).Value.ToString(), "/", "")
                Dim Current_Price As String = DG.Item("price", i).Value.ToString()
                Dim System_Price As String = DG.Item("system_price", i).Value.ToString()
                ' A system price of "0" means no fixed-price inventory row matched, so the row is
                ' skipped. Example: system_price 12.5 with variantId "/4455" updates variant 4455;
                ' with an empty variant ID the row falls to the product branch.
                If System_Price <> "0" And Shopify_Variant_ID <> "" Then

                    ' The Shopify call runs before the log insert, so a later failure rolls back
                    ' only the log rows, while prices already sent stay changed.
                    UpdateVariantPrice(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, Shopify_Variant_ID, System_Price)

                    sql = "Insert into   Shopify_Price_Update_Log (Modified_By,Entry_Date,Barcode, Product_ID, Variant_ID, Old_Price, New_Price)
                      Values (@Modified_By,@Entry_Date,@Barcode,@Product_ID,@Variant_ID,@Old_Price,@New_Price)
                    "

                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text)
                    ' Stored as text in the current culture's date format, not as a date value.
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Barcode", BarCode)
                    cmd.Parameters.AddWithValue("@Product_ID", Shopify_Product_ID)
                    cmd.Parameters.AddWithValue("@Variant_ID", Shopify_Variant_ID)
                    cmd.Parameters.AddWithValue("@Old_Price", Current_Price)
                    cmd.Parameters.AddWithValue("@New_Price", System_Price)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                ElseIf System_Price <> "0" And Shopify_Product_ID <> "" Then

                    UpdateProductPrice(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, Shopify_Product_ID, System_Price)

                    sql = "Insert into   Shopify_Price_Update_Log (Modified_By,Entry_Date,Barcode, Product_ID, Variant_ID, Old_Price, New_Price)
                      Values (@Modified_By,@Entry_Date,@Barcode,@Product_ID,@Variant_ID,@Old_Price,@New_Price)
                    "

                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Barcode", BarCode)
                    cmd.Parameters.AddWithValue("@Product_ID", Shopify_Product_ID)
                    cmd.Parameters.AddWithValue("@Variant_ID", Shopify_Variant_ID)
                    cmd.Parameters.AddWithValue("@Old_Price", Current_Price)
                    cmd.Parameters.AddWithValue("@New_Price", System_Price)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                End If
                i += 1

            Loop Until i = DG.Rows.Count()
            ' Committed only after every row has gone through, so the log for one click is all or
            ' nothing.
            transaction.Commit()
            LocalizedMsgBox("Update done.")
        Catch ex As Exception


            If transaction IsNot Nothing Then transaction.Rollback()

            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"

            LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Loads each variant of the fetched products as one grid row and fills system_price with the
    ''' local fixed selling price for that variant, giving the layout that Button2, Button5 and
    ''' B_Update read.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        DG.Rows.Clear()
        DG.Columns.Clear()

        sinceID = "0"
        ' Fetched before the columns are added, using the date pickers and CB_ALL_DATES as they
        ' stand at the click.
        Dim products As JArray = FetchProducts()

        DG.Columns.Add("id", "Product ID")
        DG.Columns.Add("status", "Status")
        DG.Columns.Add("variantId", "Variant ID")
        DG.Columns.Add("title", "Title")
        DG.Columns.Add("price", "Price")
        DG.Columns.Add("sku", "SKU")
        DG.Columns.Add("option1", "Option 1")
        DG.Columns.Add("created_at", "Created At")
        DG.Columns.Add("weight", "Weight")
        DG.Columns.Add("system_price", "System_Price")

        Try

            ' The transaction is begun only when the connection was closed, which every handler's
            ' Finally ensures.
            If con.State = ConnectionState.Closed Then
                con.Open()
                transaction = con.BeginTransaction()

            End If
            Transaction_Failed = "0"

            Dim z1 As Integer = 0
            For Each product As JObject In products
                Dim variants As JArray = DirectCast(product("variants"), JArray)
                Dim iz1 As Integer = 0
                For Each [variant] As JObject In variants
                    DG.Rows.Add()

                    ' Each cell is written into the row just added at the end of the grid.
                    DG.Rows(DG.Rows.Count() - 1).Cells(0).Value = "/" & product("id").ToString
                    DG.Rows(DG.Rows.Count() - 1).Cells(1).Value = product("status")

                    DG.Rows(DG.Rows.Count() - 1).Cells(2).Value = "/" & [variant]("id").ToString()

                    DG.Rows(DG.Rows.Count() - 1).Cells(3).Value = product("title")
                    DG.Rows(DG.Rows.Count() - 1).Cells(4).Value = [variant]("price")
                    DG.Rows(DG.Rows.Count() - 1).Cells(5).Value = [variant]("sku")
                    DG.Rows(DG.Rows.Count() - 1).Cells(6).Value = [variant]("option1")
                    DG.Rows(DG.Rows.Count() - 1).Cells(7).Value = [variant]("created_at")
                    ' Matches non-deleted fixed-price inventory rows whose own variant ID equals
                    ' this variant, or which list it in Shopify_Additional_Variants. Ordering by
                    ' Qty descending then ID ascending makes the first row the one with the most
                    ' stock, with ties going to the lowest ID.
                    sql = "Select T_Total_Selling 
                        From inventory 
                        where Delete_Flag='0' and Fixed_Selling_Price='1' and (
                        Shopify_Variant_ID = @Variant_ID or Shopify_Variant_ID in
                        (Select Variant_ID from Shopify_Additional_Variants where Shopify_Additional_Variants.Stock_ID = Inventory.ID and Delete_Flag='0'))
                        Order by Qty desc, ID asc  "

                    cmd = New SqlClient.SqlCommand(sql, con)
                    ' The bare ID is passed here, without the slash used in the grid.
                    cmd.Parameters.AddWithValue("@Variant_ID", [variant]("id").ToString())
                    adp = New SqlClient.SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    dt.Clear()
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)

                    ' No match writes "0", the value the update handlers treat as nothing to push;
                    ' otherwise only the first row's T_Total_Selling is used. Example: two matches
                    ' with Qty 5 and 9 give the price of the Qty 9 row.
                    If dt.Rows.Count = 0 Then
                        DG.Rows(DG.Rows.Count() - 1).Cells(9).Value = "0"
                    Else
                        DG.Rows(DG.Rows.Count() - 1).Cells(9).Value = dt.Rows(0).ItemArray(0)

                    End If
                    iz1 += 1
                Next
                z1 += 1
            Next

            Try
                ' With no rows this index raises, and the empty Catch ignores it.
                DG.Rows(0).Selected = False
            Catch
            End Try

            Dim Count As String = DG.Rows.Count()
            ' Only SELECTs ran, so the commit just ends the transaction.
            transaction.Commit()
        Catch ex As Exception

            If transaction IsNot Nothing Then transaction.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"

            LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Loads one row per product instead of per variant, showing the first variant's price and a
    ''' system price looked up by Shopify_Product_ID. This layout has no sku or variantId column.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        DG.Rows.Clear()
        DG.Columns.Clear()

        sinceID = "0"
        Dim Products As JArray = FetchProducts()

        DG.Columns.Add("id", "Product ID")
        DG.Columns.Add("status", "Status")
        DG.Columns.Add("title", "Title")
        DG.Columns.Add("price", "Price")
        DG.Columns.Add("created_at", "Created At")
        DG.Columns.Add("system_price", "System_Price")
        Try
            If con.State = ConnectionState.Closed Then
                con.Open()
                transaction = con.BeginTransaction()
            End If

            Transaction_Failed = "0"

            For Each product As JObject In Products
                Dim prId As String = product("id").ToString()

                ' A product whose slash-prefixed ID is already in the grid adds no new row.
                If DG.Rows.Cast(Of DataGridViewRow).Any(
            Function(r) r.Cells("id").Value?.ToString() = "/" & prId) Then

                Else
                    DG.Rows.Add()
                    DG.Rows(DG.Rows.Count() - 1).Cells("id").Value = "/" & prId
                    DG.Rows(DG.Rows.Count() - 1).Cells("status").Value = product("status").ToString()
                    DG.Rows(DG.Rows.Count() - 1).Cells("title").Value = product("title").ToString()

                    Dim variants As JArray = DirectCast(product("variants"), JArray)
                    Dim price As String = ""
                    ' A product with no variants shows an empty price.
                    If variants IsNot Nothing AndAlso variants.Count > 0 Then
                        price = variants(0)("price").ToString()
                    End If
                    DG.Rows(DG.Rows.Count() - 1).Cells("price").Value = price

                    DG.Rows(DG.Rows.Count() - 1).Cells("created_at").Value = product("created_at").ToString()

                End If


                ' Uses the same ordering as the variant lookup, but matches only on the inventory
                ' row's own product ID.
                sql = "Select T_Total_Selling 
                        From inventory 
                        where Delete_Flag='0' and Fixed_Selling_Price='1' and Shopify_Product_ID = @Product_ID
                                                Order by Qty desc, ID asc  "

                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Product_ID", prId)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt As New DataTable
                dt.Clear()
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)

                If dt.Rows.Count = 0 Then
                    ' Written to the last grid row; column 5 is system_price in this layout.
                    DG.Rows(DG.Rows.Count() - 1).Cells(5).Value = "0"
                Else
                    DG.Rows(DG.Rows.Count() - 1).Cells(5).Value = dt.Rows(0).ItemArray(0)

                End If

            Next

            Try
                DG.Rows(0).Selected = False
            Catch
            End Try
            transaction.Commit()
        Catch ex As Exception

            If transaction IsNot Nothing Then transaction.Rollback()

            Transaction_Failed = "1"

            ' Unlike the other handlers this one shows the exception text, and its Finally still
            ' closes the connection.
            LocalizedMsgBox("Operation Failed: " & ex.Message)
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Pushes each row's system price to the product and all its variants through one call per row,
    ''' logging each push as Button2 does. It reads the sku column, so it needs the per-variant grid
    ''' from Button3.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim i As Integer = "0"

        Try

            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            con.Open()

            transaction = con.BeginTransaction()
            Transaction_Failed = "0"
            Do

                Dim BarCode As String = DG.Item("sku", i).Value.ToString()

                Dim Shopify_Product_ID As String = Replace(DG.Item("id", i).Value.ToString(), "/", "")
                Dim Current_Price As String = DG.Item("price", i).Value.ToString()
                Dim System_Price As String = DG.Item("system_price", i).Value.ToString()
                ' Rows with a system price of "0" or no product ID are skipped.
                If System_Price <> "0" And Shopify_Product_ID <> "" Then


                    UpdateProductAndAllVariantsPrice(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, Shopify_Product_ID, System_Price)

                    sql = "Insert into   Shopify_Price_Update_Log (Modified_By,Entry_Date,Barcode, Product_ID, Variant_ID, Old_Price, New_Price)
                      Values (@Modified_By,@Entry_Date,@Barcode,@Product_ID,@Variant_ID,@Old_Price,@New_Price)
                    "

                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Barcode", BarCode)
                    cmd.Parameters.AddWithValue("@Product_ID", Shopify_Product_ID)
                    ' Logs the class-level Variant_ID field, or an empty string while that field
                    ' is Nothing, since a product-wide push has no single variant.
                    cmd.Parameters.AddWithValue("@Variant_ID", If(Variant_ID, ""))
                    cmd.Parameters.AddWithValue("@Old_Price", Current_Price)
                    cmd.Parameters.AddWithValue("@New_Price", System_Price)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                End If
                i += 1

            Loop Until i = DG.Rows.Count()
            transaction.Commit()
            LocalizedMsgBox("Update done.")
        Catch ex As Exception


            If transaction IsNot Nothing Then transaction.Rollback()

            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"

            LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Maps Shopify IDs onto inventory by barcode: for each grid row with a SKU it sets
    ''' Shopify_Product_ID and Shopify_Variant_ID on the non-deleted inventory rows of the chosen
    ''' warehouse whose barcode equals the SKU.
    ''' </summary>
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        If CB_Warehouse.Text = "" Then
            LocalizedMsgBox("Warehouse is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        Dim MSG, Style, Title, Response

        MSG = "Are you sure you want to Update the Barcodes?" ' Define message.
        ' The flags add up as 4 + 16 + 256 = 276.
        Style = 276 'vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
        Title = "Confirm Update !"

        Response = LocalizedMsgBox(MSG, Style, Title)
        If Response = MsgBoxResult.Yes Then

            Try

                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                con.Open()
                transaction = con.BeginTransaction()
                Transaction_Failed = "0"



                Dim i As Integer = 0
                Do

                    ' Rows without a SKU cannot match a barcode and are skipped.
                    If DG.Item("sku", i).Value.ToString() <> "" Then

                        sql = "Update inventory set Shopify_Product_ID = @Product_ID,
                Shopify_Variant_ID = @Variant_ID
                where barcode = @Barcode and delete_flag=0 
              "
                        ' When checked, only rows with an empty Shopify_Product_ID are changed, so
                        ' existing mappings stay as they are.
                        If CB_Skipped_Mapped_Items.Checked = True Then

                            sql = sql + " and Shopify_Product_ID  = '' "

                        End If

                        ' Always true here, because an empty warehouse exits at the top; the
                        ' clause and the @Warehouse parameter below must be added together.
                        If CB_Warehouse.Text <> "" Then

                            sql = sql + " and warehouse = @Warehouse "

                        End If


                        cmd = New SqlClient.SqlCommand(sql, con)
                        ' IDs lose their grid slash before they are stored.
                        cmd.Parameters.AddWithValue("@Product_ID", Replace(DG.Item("id", i).Value.ToString(), "/", ""))
                        cmd.Parameters.AddWithValue("@Variant_ID", Replace(DG.Item("variantId", i).Value.ToString(), "/", ""))
                        cmd.Parameters.AddWithValue("@Barcode", DG.Item("sku", i).Value.ToString())
                        If CB_Warehouse.Text <> "" Then
                            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                        End If
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                    End If

                    i += 1

                Loop Until i = DG.Rows.Count()
                transaction.Commit()
                LocalizedMsgBox("Update done.")
            Catch ex As Exception

                If transaction IsNot Nothing Then transaction.Rollback()
                If con.State = ConnectionState.Open Then con.Close()
                Transaction_Failed = "1"

                LocalizedMsgBox("Operation Failed.")
            Finally
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds the connection and binds the warehouse list. The connection string is the first
    ''' appSettings entry, so its position in the config file matters.
    ''' </summary>
    Private Sub Frm_Shopify_Product_Listing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlClient.SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        ' With Gen_Update_Warehouse "OFF" the user cannot change the warehouse, and B_Update uses
        ' the default set below.
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        CB_Warehouse.Items.Clear()
        ' Binds to the shared user-warehouse table; setting Text afterwards picks the default
        ' warehouse when it is in the list.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString()
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the same per-variant layout as Button3 but without the system_price column or any
    ''' inventory lookup, so rows can be mapped by B_Update. The transaction it opens runs no
    ''' commands.
    ''' </summary>
    Private Sub B_Push_Click(sender As Object, e As EventArgs) Handles B_Push.Click
        DG.Rows.Clear()
        DG.Columns.Clear()

        sinceID = "0"
        Dim Products As JArray = FetchProducts()

        DG.Columns.Add("id", "Product ID")
        DG.Columns.Add("status", "Status")
        DG.Columns.Add("variantId", "Variant ID")
        DG.Columns.Add("title", "Title")
        DG.Columns.Add("price", "Price")
        DG.Columns.Add("sku", "SKU")
        DG.Columns.Add("option1", "Option 1")
        DG.Columns.Add("created_at", "Created At")
        DG.Columns.Add("weight", "Weight")

        Try

            If con.State = ConnectionState.Closed Then
                con.Open()
                transaction = con.BeginTransaction()

            End If
            Transaction_Failed = "0"

            Dim z1 As Integer = 0
            For Each product As JObject In Products
                Dim variants As JArray = DirectCast(product("variants"), JArray)
                Dim iz1 As Integer = 0
                For Each [variant] As JObject In variants

                    DG.Rows.Add()

                    DG.Rows(DG.Rows.Count() - 1).Cells(0).Value = "/" & product("id").ToString
                    DG.Rows(DG.Rows.Count() - 1).Cells(1).Value = product("status")

                    DG.Rows(DG.Rows.Count() - 1).Cells(2).Value = "/" & [variant]("id").ToString()

                    DG.Rows(DG.Rows.Count() - 1).Cells(3).Value = product("title")
                    DG.Rows(DG.Rows.Count() - 1).Cells(4).Value = [variant]("price")
                    DG.Rows(DG.Rows.Count() - 1).Cells(5).Value = [variant]("sku")
                    DG.Rows(DG.Rows.Count() - 1).Cells(6).Value = [variant]("option1")
                    DG.Rows(DG.Rows.Count() - 1).Cells(7).Value = [variant]("created_at")
                    iz1 += 1
                Next

                z1 += 1
            Next

            Try
                DG.Rows(0).Selected = False
            Catch
            End Try

            Dim Count As String = DG.Rows.Count()
            transaction.Commit()
        Catch ex As Exception

            If transaction IsNot Nothing Then transaction.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"

            LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try


    End Sub


    ''' <summary>
    ''' Gathers active products page by page from the Shopify admin products endpoint and returns
    ''' them as one JArray. Each request asks for up to 250 products after lastProductId, then moves
    ''' lastProductId to the last ID of that page. The loop ends on an empty page or on any non-OK
    ''' status, returning whatever was gathered. Example: 530 products take pages of 250, 250 and
    ''' 30, then a fourth request returns none and ends the loop.
    ''' </summary>
    Public Function FetchProducts() As JArray
        Dim SelectedDateFrom As Date
        ' Only the calendar day of each picker is kept; the time of day is dropped.
        SelectedDateFrom = New Date(DTP_From.Value.Year, DTP_From.Value.Month, DTP_From.Value.Day)
        Dim SelectedDateTo As Date
        SelectedDateTo = New Date(DTP_TO.Value.Year, DTP_TO.Value.Month, DTP_TO.Value.Day)

        Dim shop As String = Frm_Main.Website_Integration_URL
        Dim accessToken As String = Frm_Main.Website_Integration_key
        Dim secret As String = Frm_Main.Website_Integration_Secret
        Dim Products As New JArray
        Dim lastProductId As String = "0"

        Do
            Dim client As RestClient = New RestClient(($"https://{shop}/admin/api/2021-04/"))

            Dim request As RestRequest = New RestRequest("products.json")

            ' The key and secret are sent as HTTP Basic credentials, joined by a colon and
            ' Base64-encoded.
            Dim authenticationBytes As Byte() = Encoding.ASCII.GetBytes($"{accessToken}:{secret}")
            Dim encodedAuthentication As String = Convert.ToBase64String(authenticationBytes)

            request.AddHeader("Authorization", ($"Basic {encodedAuthentication}"))

            If CB_ALL_DATES.Checked = False Then
                ' The bounds take the widest UTC offsets. The From day at 00:00 +14:00 is 10:00
                ' UTC the day before, and the To day at 23:59:59 -12:00 is 11:59:59 UTC the day after,
                ' so the window covers the chosen days in every zone.
                request.AddParameter("created_at_min", $"{SelectedDateFrom.ToString("yyyy-MM-dd")}T00:00:00+14:00")
                request.AddParameter("created_at_max", $"{SelectedDateTo.ToString("yyyy-MM-dd")}T23:59:59-12:00")

            End If
            request.AddParameter("since_id", lastProductId)
            request.AddParameter("limit", "250")
            request.AddParameter("status", "active")

            Dim response As RestResponse = client.Execute(request)
            If response.StatusCode = HttpStatusCode.OK Then
                Dim productsJson As String = response.Content()
                Dim productsObj As JObject = JObject.Parse(productsJson)

                Dim productsInThisPage As JArray = DirectCast(productsObj("products"), JArray)
                ' Merge appends the page's items to the running array.
                Products.Merge(productsInThisPage)

                If productsInThisPage.Count > 0 Then
                    ' Get the ID of the last product to fetch next page
                    Dim lastProduct As JObject = DirectCast(productsInThisPage.Last, JObject)
                    lastProductId = lastProduct("id").ToString()

                Else
                    ' Exit loop when no more products
                    Exit Do
                End If
            Else
                ' A failed page is only written to debug output; callers get the partial list and
                ' no error.
                Debug.WriteLine("Received error response code: " & CInt(response.StatusCode))
                Debug.WriteLine("Response body:")
                Debug.WriteLine(response.Content)
                Exit Do
            End If
        Loop

        Return Products
    End Function


End Class
