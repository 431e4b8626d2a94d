' When Push is clicked with a title and a numeric price, the form builds a JSON product with one
' variant. It adds the chosen local image as base64 when that file exists, and POSTs the product
' with basic authentication to the website's products.json. A successful reply yields the new
' product id and its first variant id, which are written onto the Inventory row whose ID is
' Inventory_ID before the form closes. Push uses the connection made at Load, so Load has to run
' first. A refused reply shows the response body and writes nothing to the database.
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.IO
Imports RestSharp
Imports Newtonsoft.Json.Linq

''' <summary>
''' Creates an inventory item as a product on the website (Shopify products.json) and keeps the
''' product and variant ids on the Inventory row (Inventory_ID). Frm_Operations_Production_Order
''' fills the fields before showing it.
''' </summary>
Public Class Frm_Shopify_Push_Product
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Public Inventory_ID As String

    Private Sub Frm_Shopify_Push_Product_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Push_Click(sender As Object, e As EventArgs) Handles B_Push.Click
        ' Or evaluates both sides, so either an empty title or a price such as "12a" stops here,
        ' while "12.50" passes and is sent on as text.
        If T_Product_Title.Text = "" Or Not IsNumeric(T_Selling_Price.Text) Then
            LocalizedMsgBox("Title and Selling Price are mandatory")
            Exit Sub
        End If
        Try
            Dim client As New RestClient($"https://{Frm_Main.Website_Integration_URL}/admin/api/2024-01/")
            client.Authenticator = New Authenticators.HttpBasicAuthenticator(Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret)
            Dim request As New RestRequest("products.json", Method.POST)
            Dim product As New JObject From {
                {"title", T_Product_Title.Text},
                {"body_html", T_Description.Text.Replace(vbNewLine, "<br>")},
                {"product_type", T_Product_Type.Text},
                {"variants", New JArray(New JObject From {{"price", T_Selling_Price.Text}, {"sku", T_SKU.Text}})}}
            ' A blank or missing image path is not an error; the product is then created without
            ' images.
            If T_Image.Text <> "" AndAlso File.Exists(T_Image.Text) Then
                product("images") = New JArray(New JObject From {{"attachment", Convert.ToBase64String(File.ReadAllBytes(T_Image.Text))}})
            End If
            request.AddParameter("application/json", New JObject From {{"product", product}}.ToString, ParameterType.RequestBody)
            Dim response As IRestResponse = client.Execute(request)
            If Not response.IsSuccessful Then
                LocalizedMsgBox("The website refused the product: " & response.Content)
                Exit Sub
            End If
            Dim created As JObject = JObject.Parse(response.Content)("product")
            cmd = New SqlCommand("Update Inventory set Shopify_Post='1', Shopify_Product_ID=@Product_ID, Shopify_Variant_ID=@Variant_ID where ID=@ID", con)
            cmd.Parameters.AddWithValue("@Product_ID", created("id").ToString)
            cmd.Parameters.AddWithValue("@Variant_ID", created("variants")(0)("id").ToString)
            cmd.Parameters.AddWithValue("@ID", If(Inventory_ID, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            LocalizedMsgBox("Product successfully published", MsgBoxStyle.Information, "")
            Me.Close()
        Catch ex As Exception
            LocalizedMsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
