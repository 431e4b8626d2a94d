' Looks up a Shopify product variant ID by title. The product's variants are fetched over the
' Admin REST API, using Basic authentication built from settings on Frm_Main. The returned
' variants array is then scanned for a title match. The result is always a string: the variant ID,
' the raw response body on a non-200 status, or "Error" when nothing matches or an exception
' occurs.
Imports RestSharp
Imports System.Net
Imports Newtonsoft.Json
Imports Newtonsoft.Json.JsonConvert
Imports Newtonsoft.Json.Linq
Imports System.Security.Cryptography
Imports System.Text

Public Class Cls_Shopify_Return_Variant_ID

    Public Shared Function Return_Single_Variant_From_Pair(ByVal Product_ID As String, ByVal Variant_Title As String, ByVal Variant_Type As String) As String
        Dim responseString As String
        Dim responseData As String
        Try



            ' Build the request
            Dim Website_Integration_URL As String = Frm_Main.Website_Integration_URL
            Dim Website_Integration_key As String = Frm_Main.Website_Integration_key
            Dim Website_Integration_Secret As String = Frm_Main.Website_Integration_Secret
            Dim request As New RestClient("https://" & Website_Integration_URL & "/admin/api/2021-04/products/" & Product_ID & "/")
            Dim restRequest As New RestRequest("variants.json", Method.[GET])
            ' Key and secret are joined as key:secret and Base64-encoded for HTTP Basic
            ' authentication; ASCII encoding turns any non-ASCII character into '?'.
            Dim auth As String = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes($"{Website_Integration_key}:{Website_Integration_Secret}"))
            restRequest.AddHeader("Authorization", $"Basic {auth}")

            ' Get the response
            Dim response As RestResponse = request.Execute(restRequest)
            If response.StatusCode <> HttpStatusCode.OK Then
                ' Handle any errors as appropriate
                Debug.WriteLine("Received error response code: " & response.StatusCode)
                Debug.WriteLine("Response body:")
                Debug.WriteLine(response.Content)
                ' The error body is returned in place of an ID, so callers receive the payload as
                ' the result.
                Return response.Content
            End If

            ' Parse the response
            responseData = response.Content
            Dim jsonResponse As JObject = JObject.Parse(responseData)

            ' Convert the products array to a DataSet
            Dim ProductsArray As JArray = CType(jsonResponse("variants"), JArray)
            Dim variantsSet As New DataSet()
            variantsSet.Tables.Add("variants")
            variantsSet.Tables("variants").Columns.Add("id")
            variantsSet.Tables("variants").Columns.Add("title")

            ' Fill the DataSet with variant information
            For Each productObject As JObject In ProductsArray
                ' The match is exact and case-sensitive after each "Pair" in the title is replaced
                ' by Variant_Type. For example, "Large / Pair" with type "Single" looks for "Large
                ' / Single".
                If productObject("title").ToString.Equals(Variant_Title.Replace("Pair", Variant_Type)) Then

                    responseString = productObject("id").ToString
                    Return responseString

                End If


            Next
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        ' Reached when no variant title matches, or after any exception, including a response
        ' without a variants array.
        Return "Error"
    End Function
End Class
