' A maintenance form whose buttons run ad hoc SQL, encrypt and decrypt text, build a Basic-style
' credential token, send test SMS and price-sheet HTTP requests, write and print label files, and
' remove the newest hotfix row from DB_Version. Other buttons re-encode inventory images into the
' database, read a weighing scale over a serial port, and set flags in VELTENIX_Config. Every
' handler reuses the form-level fields sql, cmd, adp and con. The shared Result and buffer fields
' carry data from one method to the next. Each database step opens con and closes it again,
' because a later Open on a connection that is still open throws.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO.Ports
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Runtime.InteropServices
Imports System.Configuration
Imports RestSharp
Imports System.Drawing.Imaging

Partial Public Class Frm_VELTENIX_APP_Maintenance
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills two boxes from DB_Version: T_Database_Version gets DB_Version from the row with the
    ''' highest ID, and TextBox1 gets the HF_ID from the row with the highest HF_ID. Each query sits
    ''' in its own Try, so a failure in the first still lets the second run.
    ''' </summary>
    Public Sub Load_HF()

        Try
            sql = " Select DB_Version,HF_ID from DB_Version order by ID desc "

            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' With an empty table this check leaves T_Database_Version unchanged instead of
            ' throwing.
            If dt.Rows.Count <> 0 Then
                T_Database_Version.Text = dt.Rows(0).ItemArray(0)
            End If

        Catch
            con.Close()
        End Try

        ' This block has no row-count guard, so an empty table makes Rows(0) throw; the Catch
        ' swallows it, closes con and leaves TextBox1 as it was.
        Try
            sql = "Select ID,HF_ID FROM     DB_Version
ORDER BY HF_ID DESC "

            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            Dim VAL As String
            ' Rows(0) is the row whose HF_ID sorts first under ORDER BY HF_ID DESC, which is the
            ' value Button22 and B_View later delete.
            VAL = dt.Rows(0)("HF_ID")
            TextBox1.Text = VAL

        Catch
            con.Close()
        End Try


    End Sub
    ''' <summary>
    ''' Runs whatever text is in T_Query. There is no Catch, so an SQL error reaches the caller
    ''' after the Finally has closed con.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' Leading whitespace is ignored and case does not matter, so "  select * from X"
            ' counts as a query and its rows are bound to DataGrid. Any other text runs as a
            ' non-query with no result shown.
            If T_Query.Text.TrimStart().StartsWith("Select", StringComparison.OrdinalIgnoreCase) Then
                sql = T_Query.Text

                cmd = New SqlClient.SqlCommand(sql, con)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DataGrid.DataSource = dt
                Cls_Other_Functions.LocalizedMsgBox("Select Successfully Executed")
            Else
                sql = T_Query.Text
                cmd = New SqlClient.SqlCommand(sql, con)

                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                Cls_Other_Functions.LocalizedMsgBox("Update/Delete Successfully Executed")
            End If
        Finally
            ' SqlConnection.Close can be called on a closed connection without error, so this is
            ' harmless after the Close calls in both branches.
            con.Close()
        End Try
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Security1.encryptString reads from T_From and writes to T_To. Button4 makes the reverse
        ' call, so a round trip needs the output copied back into T_From.
        T_To.Text = Security1.encryptString(T_From.Text)

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        T_To.Text = Security1.decryptString(T_From.Text)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()

    End Sub


    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim MyUsername As String = T_Bulk_User.Text
        Dim MyPassword As String = T_Bulk_Password.Text

        ' Joins user and password with a colon and Base64-encodes the ASCII bytes. For example,
        ' "a" and "b" give "a:b", which encodes to "YTpi". Non-ASCII characters become "?" before
        ' encoding.
        T_Code.Text = System.Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(MyUsername & ":" & MyPassword))

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click


        ' The endpoint is the app setting value with "/sms/1/text/single" appended, so the setting
        ' must hold the base address without a trailing path.
        Dim client = New RestClient(ConfigurationManager.AppSettings.Get("SMS Gateway Infobip") & "/sms/1/text/single")
        Dim request = New RestRequest(Method.POST)
        request.AddHeader("accept", "application/json")
        request.AddHeader("content-type", "application/json")
        ' The authorization header is sent exactly as stored in the "Bulk SMS Code" setting, for
        ' example the token that Button6 produces with its scheme prefix added.
        request.AddHeader("authorization", ConfigurationManager.AppSettings.Get("Bulk SMS Code"))
        Dim MyFrom As String = "SyriLix"
        Dim MyTo As String = "9610000000"
        Dim MyText As String = "Dear John Sample 123 Jewelry details: GBR122/1.49g $1454.43 AL114/2g $91.09 AL111/2.35g $163.87 PE104/2.78g $0.00 AL116/5.36g $0.00 "
        ' The JSON body is built by string concatenation, so the values go in verbatim with no
        ' JSON escaping.
        request.AddParameter("application/json", "{""from"":""" & MyFrom & """, ""to"":""" & MyTo & """,""text"":""" & MyText & """}", ParameterType.RequestBody)
        Dim response As IRestResponse = client.Execute(request)
        Dim Status As String = response.StatusCode
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Frm_Dashboard.Show()

    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Frm_Print_Inventory.receiver = "Catalog"
        Frm_Print_Inventory.Show()

    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Frm_Print_Test.Show()
    End Sub

    ''' <summary>
    ''' Posts a fixed JSON request for round-shape prices to the "Rappaport Prices" endpoint, stores
    ''' the raw reply in the shared Result field, then calls Load_Array to turn it into grid rows.
    ''' </summary>
    Private Sub SurroundingSub()

        Dim Jsonx As String = "{ ""request"": {  ""header"": {  ""username"": ""YOUR_RAPAPORT_USERNAME"", ""password"": ""YOUR_RAPAPORT_PASSWORD"" }, ""body"": { ""shape"": ""round"" }}}"
        Dim data As String = Jsonx
        Dim httpWebRequest2 As System.Net.WebRequest = System.Net.WebRequest.Create(System.Configuration.ConfigurationManager.AppSettings.Get("Rappaport Prices") & "/HTTP/JSON/Prices/GetPriceSheet.aspx ")
        httpWebRequest2.Method = "POST"
        httpWebRequest2.ContentType = "application/x-www-form-urlencoded"
        ' GetRequestStream opens the connection. The body must be fully written and the stream
        ' closed before GetResponse is called.
        Dim requestStream As System.IO.Stream = httpWebRequest2.GetRequestStream()
        Dim postBuffer As String = data
        Dim postBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(postBuffer)

        'Write data
        requestStream.Write(postBytes, 0, postBytes.Length)
        requestStream.Close()

        'Get response
        Using response As System.Net.WebResponse = httpWebRequest2.GetResponse()
            Using streamReader As New System.IO.StreamReader(response.GetResponseStream())


                ' Result is a form-level field, and it is the only way the reply text reaches
                ' Load_Array.
                Result = streamReader.ReadToEnd()
            End Using
        End Using
        ' Load_Array reads Result, so it must run after the response has been read.
        Load_Array()
    End Sub
    ''' <summary>
    ''' Parses Result as JSON and adds one DG row per element of response.body.price. Each row takes
    ''' seven values in the order shape, low_size, high_size, color, clarity, caratprice and date,
    ''' so DG needs at least seven columns in that order.
    ''' </summary>
    Public Sub Load_Array()


        Dim _body As String = Result

        'Search and create new JObject
        Dim _jObject As JObject = JObject.Parse(_body)

        'Create JArray from JObject
        Dim _jArray As JArray = CType(_jObject.SelectToken("response.body.price"), JArray)
        ' If the path is missing, the grid is left unchanged. A missing key inside an element
        ' makes that element's indexer return Nothing, and its ToString then throws.
        If _jArray Is Nothing Then Exit Sub

        'Iterate through every items in the array
        For Each x In _jArray

            'Create variables
            Dim shape As String = x("shape").ToString
            Dim low_size As String = x("low_size").ToString
            Dim high_size As String = x("high_size").ToString
            Dim color As String = x("color").ToString
            Dim clarity As String = x("clarity").ToString
            Dim caratprice As String = x("caratprice").ToString
            Dim datex As String = x("date").ToString

            ' Rows are appended and never cleared, so calling this method twice shows the same
            ' prices twice.
            DG.Rows.Add(New Object() {shape, low_size, high_size, color, clarity, caratprice, datex})
        Next

    End Sub


    Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click

        SurroundingSub()
    End Sub

    ''' <summary>
    ''' Button11 and Button12 differ only in the shape name passed, "round" or "pear", and each
    ''' shows the returned text unchanged in a message box.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click

        Dim Response As String = Cls_Retrieve_Rappaport_API.Retrieve_Rappaport_API("round")
        Cls_Other_Functions.LocalizedMsgBox(Response)

    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click


        Dim Response As String = Cls_Retrieve_Rappaport_API.Retrieve_Rappaport_API("pear")
        Cls_Other_Functions.LocalizedMsgBox(Response)

    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' Sends a fixed test message with no attachment through C_Send_Email to one fixed
        ' recipient.
        C_Send_Email.Fn_Send_Email_No_Attachment("1", "Test", "this is a test", "owner@storefront.example")
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Frm_Compress_Images.Show()
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ' Loads a QR code image from a web chart service, so this needs network access and blocks
        ' the UI until the download finishes.
        PictureBox1.Load("https://chart.googleapis.com/chart?chs=150x150&cht=qr&chl=www.storefront.example&choe=UTF-8")
    End Sub

    Private Sub Print()

        ' Print is not wired to any event here. It sends a prepared file to a named printer queue.
        Cls_Raw_Printer_Helper.SendFileToPrinter("Xprinter XP-H500B", "C:\test.prn")
    End Sub

    Private Sub B_Print_Barcod_Click(sender As Object, e As EventArgs) Handles B_Print_Barcod.Click
        Try
            ' Sends the file that B_Create_PRN_File writes, so that button must run first. Any
            ' failure, such as a missing file or printer, is shown as the exception message.
            Cls_Raw_Printer_Helper.SendFileToPrinter("Xprinter XP-360B", "C:\Testx.prn")
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message)
        End Try


    End Sub

    Private Sub B_Shopify_Click(sender As Object, e As EventArgs) Handles B_Shopify.Click
        Frm_Shopify_Push_Product.Show()

    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Frm_Shopfiy_Fetch_Orders.Show()
    End Sub


    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        ZPrintTest.Show()
    End Sub

    ''' <summary>
    ''' Writes a fixed label script to the file that B_Print_Barcod sends.
    ''' </summary>
    Private Sub B_Create_PRN_File_Click(sender As Object, e As EventArgs) Handles B_Create_PRN_File.Click
        Dim file As System.IO.StreamWriter
        ' The False argument overwrites any existing file instead of appending to it.
        file = My.Computer.FileSystem.OpenTextFileWriter("C:\Testx.prn", False)

        ' The script defines the label size, gap and layout with text, a Code 39 barcode and a QR
        ' code, and stores them as form FORM_0.BAS. It then sets AA$ to the price, runs the form
        ' once, prints one copy and deletes the form. The line using AA$ takes the price from that
        ' variable.
        file.Write("<xpml><page quantity='0' pitch='25.4 mm'></xpml>SIZE 25.2 mm, 20.0 mm
GAP 3.00 mm, 0 mm
SET RIBBON OFF
DIRECTION 0,0
REFERENCE 0,0
OFFSET 0 mm
SET PEEL OFF
SET CUTTER OFF
<xpml></page></xpml><xpml><page quantity='0' pitch='25.4 mm'></xpml>DOWNLOAD ""FORM_0.BAS""
CODEPAGE 1252
TEXT 299,99,""2"",180,1,1,""Line1""
TEXT 250,99,""2"",180,1,1,AA$
TEXT 299,72,""2"",180,1,1,""Line3""
TEXT 299,48,""2"",180,1,1,""Line4""
TEXT 299,21,""2"",180,1,1,""Line5""
BARCODE 299,180,""39"",41,0,180,1,3,""BR1232""
TEXT 299,132,""2"",180,1,1,""BR1232""
QRCODE 175,175,L,2,A,180,M2,S7,""www.storefront.example""
EOP
<xpml></page></xpml><xpml><page quantity='1' pitch='25.4 mm'></xpml>AA$=""650.00""
SIZE 25.2 mm, 20.0 mm
GAP 3.0 mm, 0 mm
SET TEAR ON
CLS
RUN ""FORM_0.BAS""
PRINT 1,1
<xpml></page></xpml>KILL ""FORM_0.BAS""
<xpml><end/></xpml>")

        file.Close()
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click

        ' Passes weight, price, three stone lines, two item references and the QR text in that
        ' order. Each argument's position decides where it appears on the label.
        Cls_Print_PRN_File.Print_PRN("3.24(g)", "$330", "0.35ct 1st VS1", "0.21ct 2st", "1.35ct 9st", "BR133", "BR133", "www.storefront.example")

    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        Frm_Operations_Production_Orders_Template1.Show()

    End Sub

    ''' <summary>
    ''' Deletes the DB_Version row with the highest HF_ID and then refreshes the displayed versions.
    ''' B_View runs the same steps.
    ''' </summary>
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click

        Try


            sql = "Select ID,HF_ID FROM     DB_Version
ORDER BY HF_ID DESC "

            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            sql = "Delete DB_Version where ID =@ID "
            cmd = New SqlClient.SqlCommand(sql, con)
            ' The ID is taken from the row that ORDER BY HF_ID DESC puts first, so exactly that
            ' row is removed. Its HF_ID is shown in the message.
            cmd.Parameters.AddWithValue("@ID", CStr(dt.Rows(0).ItemArray(0)))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' An empty DB_Version table makes Rows(0) throw, so the user sees "Error Occurred" and
            ' nothing is deleted.
            Cls_Other_Functions.LocalizedMsgBox("HF " & dt.Rows(0).ItemArray(1) & " was successfully Deleted!")
        Catch
            Cls_Other_Functions.LocalizedMsgBox("Error Occurred")
            Try
                con.Close()
            Catch
            End Try
        End Try

        ' Runs whether or not the delete succeeded, so the boxes always show what is now in the
        ' table.
        Load_HF()
    End Sub

    ''' <summary>
    ''' For each inventory row with delete_Flag='0', in ID order, this loads the file at
    ''' Image_File_Directory, encodes it as JPEG and writes the bytes to Image_DB. Each row is
    ''' committed on its own, so rows finished before a failure keep their new images.
    ''' </summary>
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click

        sql = " SELECT        ID, Image_File_Directory, Image_DB
            FROM  Inventory where delete_Flag='0' order by id asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim ds As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds)
        con.Close()

        Dim ID As String
        Dim CI As String
        Dim x As Integer = 0
        Try
            ' x counts rows already written, and the failure message reports that count.
            Do While x < ds.Rows.Count
                ID = ds.Rows(x).ItemArray(0)
                CI = ds.Rows(x).ItemArray(1)
                ' When the stored path does not point to an existing file, a placeholder image
                ' path is used, so every row still gets an image.
                If System.IO.File.Exists(CI) Then
                Else
                    CI = "C:\Backoffice\Empty.jpg"
                End If

                ' The old image is disposed only after the new one is assigned, so the PictureBox
                ' never holds a disposed image.
                Dim oldImg As Image = PictureBox1.BackgroundImage
                PictureBox1.BackgroundImage = Cls_Other_Functions.Load_Image_Copy(CI)
                If oldImg IsNot Nothing Then oldImg.Dispose()
                PictureBox1.BackgroundImageLayout = ImageLayout.Zoom


                sql = " Update Inventory set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
                Dim imgstream As New System.IO.MemoryStream
                ' A separate Bitmap copy is encoded, which keeps the displayed image untouched.
                ' The copy is disposed after saving.
                Dim btmp As New Bitmap(PictureBox1.BackgroundImage)
                ' When Compress_Images equals "1", the image goes through
                ' ResizeAndPadImageWithCompression with arguments 1 and 500. For any other value,
                ' the copy is saved as JPEG at its own size.
                If Frm_Main.Compress_Images = "1" Then
                    If Frm_Main.Compress_Images.Trim <> "1" Then
                        Dim newImg As Image = Cls_Other_Functions.ResizeAndPadImage(btmp, 1)
                        newImg.Save(imgstream, Imaging.ImageFormat.Jpeg)
                        newImg.Dispose()
                    Else
                        Dim newImg As Image = Cls_Other_Functions.ResizeAndPadImageWithCompression(btmp, 1, 500)
                        newImg.Save(imgstream, Imaging.ImageFormat.Jpeg)
                        newImg.Dispose()
                    End If
                Else
                    btmp.Save(imgstream, Imaging.ImageFormat.Jpeg)
                End If
                btmp.Dispose()
                con.Open()
                cmd = New SqlClient.SqlCommand(sql, con)

                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = ID
                ' The encoded bytes are sent as an Image-typed parameter to match the Image_DB
                ' column.
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = imgstream.ToArray()


                cmd.ExecuteNonQuery()
                con.Close()
                imgstream.Flush()
                imgstream.Dispose()
                x = x + 1
            Loop
            Cls_Other_Functions.LocalizedMsgBox("Completed Successfully")
        Catch
            con.Close()
            ' Because x rises only after a row succeeds, the ID shown is that of row x, the one
            ' being processed when the error occurred. For example, a failure on the third row
            ' reports "Completed 2".
            Cls_Other_Functions.LocalizedMsgBox("Completed " & x & " Out of " & ds.Rows.Count & " -  Last Inventory ID done " & ds.Rows.Item(x).ItemArray(0).ToString)
        End Try


    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        Frm_QB_Connector.Show()
    End Sub

    ''' <summary>
    ''' Same loop as Button23, but it selects only rows whose Image_DB is null. Rerunning it after a
    ''' partial run continues with the rows not yet written.
    ''' </summary>
    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        sql = " SELECT        ID, Image_File_Directory, Image_DB
            FROM  Inventory where delete_Flag='0' and Image_DB is null order by id asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim ds As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds)
        con.Close()

        Dim ID As String
        Dim CI As String
        Dim x As Integer = 0
        Try
            Do While x < ds.Rows.Count
                ID = ds.Rows(x).ItemArray(0)
                CI = ds.Rows(x).ItemArray(1)
                If System.IO.File.Exists(CI) Then
                Else
                    CI = "C:\Backoffice\Empty.jpg"
                End If

                Dim oldImg As Image = PictureBox1.BackgroundImage
                PictureBox1.BackgroundImage = Cls_Other_Functions.Load_Image_Copy(CI)
                If oldImg IsNot Nothing Then oldImg.Dispose()
                PictureBox1.BackgroundImageLayout = ImageLayout.Zoom


                sql = " Update Inventory set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
                Dim imgstream As New System.IO.MemoryStream
                Dim btmp As New Bitmap(PictureBox1.BackgroundImage)
                If Frm_Main.Compress_Images = "1" Then
                    If Frm_Main.Compress_Images.Trim <> "1" Then
                        Dim newImg As Image = Cls_Other_Functions.ResizeAndPadImage(btmp, 1)
                        newImg.Save(imgstream, Imaging.ImageFormat.Jpeg)
                        newImg.Dispose()
                    Else
                        Dim newImg As Image = Cls_Other_Functions.ResizeAndPadImageWithCompression(btmp, 1, 500)
                        newImg.Save(imgstream, Imaging.ImageFormat.Jpeg)
                        newImg.Dispose()
                    End If
                Else
                    btmp.Save(imgstream, Imaging.ImageFormat.Jpeg)
                End If
                btmp.Dispose()
                con.Open()
                cmd = New SqlClient.SqlCommand(sql, con)

                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = ID
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = imgstream.ToArray()


                cmd.ExecuteNonQuery()
                con.Close()
                imgstream.Flush()
                imgstream.Dispose()
                x = x + 1
            Loop
            Cls_Other_Functions.LocalizedMsgBox("Completed Successfully")
        Catch
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Completed " & x & " Out of " & ds.Rows.Count & " -  Last Inventory ID done " & ds.Rows.Item(x).ItemArray(0).ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this runs the same delete of the newest-HF_ID row as Button22, then
    ''' refreshes with Load_HF.
    ''' </summary>
    Private Sub B_View_Click(sender As Object, e As EventArgs) Handles B_View.Click


        Try


            sql = "Select ID,HF_ID FROM     DB_Version
ORDER BY HF_ID DESC "

            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            sql = "Delete DB_Version where ID =@ID "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", CStr(dt.Rows(0).ItemArray(0)))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("HF " & dt.Rows(0).ItemArray(1) & " was successfully Deleted!")
        Catch
            Cls_Other_Functions.LocalizedMsgBox("Error Occurred")
            Try
                con.Close()
            Catch
            End Try
        End Try

        Load_HF()
    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        ' With no WHERE clause, this resets C1 to C6 on every row of DA_Fast_Sales.
        sql = "Update DA_Fast_Sales set C1='0',C2='0',C3='0',C4='0',C5='0',C6='0' "
        cmd = New SqlClient.SqlCommand(sql, con)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Done!")
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        ' Clears Col1 to Col7 to empty strings on every RT_Header row.
        sql = "Update RT_Header set  Col1='',Col2='',Col3='',Col4='',Col5='',Col6='',Col7='' "
        cmd = New SqlClient.SqlCommand(sql, con)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Done!")
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        ' This and the other VELTENIX_Config updates below have no WHERE clause, so they set the
        ' flag on every row of that table. They do not change any live Frm_Main value.
        sql = "Update VELTENIX_Config Set Customer_360='1'  "
        cmd = New SqlClient.SqlCommand(sql, con)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Customer 360 View Enabled !")

    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        sql = "Update VELTENIX_Config Set Customer_360='0'  "
        cmd = New SqlClient.SqlCommand(sql, con)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Customer 360 View Disabled!")
    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        sql = "Update VELTENIX_Config Set DIAMOND_ITEMS_STONE_DETAILS_FLAG='1'  "
        cmd = New SqlClient.SqlCommand(sql, con)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Done!")
    End Sub

    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        sql = "Update VELTENIX_Config Set DIAMOND_ITEMS_STONE_DETAILS_FLAG='0'  "
        cmd = New SqlClient.SqlCommand(sql, con)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Done!")
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Errors from reading the scale are swallowed so the timer keeps ticking.
    ''' </summary>
    Private Sub Timer_Scale_Tick(sender As Object, e As EventArgs) Handles Timer_Scale.Tick
        Try


            Load_Balance_Connection_NEW()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reads whatever characters have arrived on this form's comPort1, appends them to
    ''' T_PORT_READER as raw text and, if any arrived, shows the filtered weight in T_Weight.
    ''' </summary>
    Public Sub Load_Balance_Connection_NEW()
        Try
            ' buffer is a shared field, and clearing it first stops text from a previous read from
            ' being shown twice.
            buffer = ""

            ' ReadExisting returns only what is already buffered and does not wait. If the port is
            ' closed it throws, buffer stays empty, and nothing is added.
            buffer = buffer + comPort1.ReadExisting
        Catch
        End Try
        T_PORT_READER.Text += buffer
        Try
            ' Whitespace-only input is skipped so that T_Weight keeps its last value.
            If buffer.Trim <> "" Then


                T_Weight.Text = Cls_Filter_Balance_String.Filter_Balance(buffer)
            End If
        Catch
        End Try
        ' Re-enables Timer_Scale, so a tick that ran while the timer was being stopped turns it
        ' back on.
        Timer_Scale.Enabled = True
        buffer = ""
    End Sub
    ''' <summary>
    ''' Button36 starts the polling and Button37 stops it. Each tick calls
    ''' Load_Balance_Connection_NEW.
    ''' </summary>
    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        Timer_Scale.Enabled = True
        Timer_Scale.Start()
    End Sub

    Private Sub Button37_Click(sender As Object, e As EventArgs) Handles Button37.Click
        Timer_Scale.Enabled = False
        Timer_Scale.Stop()
    End Sub


    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click
        sql = "Update VELTENIX_Config Set Show_Diamond_PO_Weight_B='1'  "
        cmd = New SqlClient.SqlCommand(sql, con)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Show_Diamond_PO_Weight_B Enabled !")
    End Sub

    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles Button38.Click
        sql = "Update VELTENIX_Config Set Show_Diamond_PO_Weight_B='0'  "
        cmd = New SqlClient.SqlCommand(sql, con)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Show_Diamond_PO_Weight_B Disabled !")
    End Sub

    Private Sub B_UPDATE_SALES_SMS_TEMPLATE_Click(sender As Object, e As EventArgs) Handles B_UPDATE_SALES_SMS_TEMPLATE.Click
        ' The template is passed as a parameter, so any quotes or line breaks in it are stored as
        ' typed.
        sql = "Update VELTENIX_Config Set Sales_SMS_Template= @Sales_SMS_Template "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Sales_SMS_Template", T_SALES_SMS_TEMPLATE.Text)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Sales SMS Template Updated Successfully !")
    End Sub

    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click
        sql = "Update VELTENIX_Config Set Secondary_Currency_PO_Auto_Check='1'  "
        cmd = New SqlClient.SqlCommand(sql, con)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Secondary_Currency_PO_Auto_Check Set to ON !")
    End Sub

    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click
        sql = "Update VELTENIX_Config Set Secondary_Currency_PO_Auto_Check='0'  "
        cmd = New SqlClient.SqlCommand(sql, con)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Secondary_Currency_PO_Auto_Check Set to OFF !")
    End Sub

    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles Button42.Click
        ' An empty box skips the update entirely. Any other text is stored as typed, with no
        ' numeric check.
        If T_Secondary_Currency_PO_Labor_Increase.Text <> "" Then
            sql = "Update VELTENIX_Config Set Secondary_Currency_PO_Labor_Increase=@Labor_Increase  "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Labor_Increase", T_Secondary_Currency_PO_Labor_Increase.Text)

            ' The Finally closes con even if the update throws, so later handlers can still open
            ' it.
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            Cls_Other_Functions.LocalizedMsgBox("Secondary_Currency_PO_Labor_Increase Set to " & T_Secondary_Currency_PO_Labor_Increase.Text & "  !")
        End If

    End Sub

    Private Sub Button43_Click(sender As Object, e As EventArgs) Handles Button43.Click
        sql = "Update VELTENIX_Config Set Replace_Sales_Description_By_Category='1'  "
        cmd = New SqlClient.SqlCommand(sql, con)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Replace_Sales_Description_By_Category Set to On !")

    End Sub

    Private Sub Button44_Click(sender As Object, e As EventArgs) Handles Button44.Click
        sql = "Update VELTENIX_Config Set Replace_Sales_Description_By_Category='0'  "
        cmd = New SqlClient.SqlCommand(sql, con)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Replace_Sales_Description_By_Category Set to OFF !")

    End Sub

    Private Sub Button45_Click(sender As Object, e As EventArgs) Handles Button45.Click
        ' Like Button42, an empty box skips the update, and any other text is stored as typed with
        ' no validation.
        If T_Allowed_Flat_Discount_Sales_Order_Gold.Text <> "" Then
            sql = "Update VELTENIX_Config Set Allowed_Flat_Discount_Sales_Order_Gold=@Flat_Discount  "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Flat_Discount", T_Allowed_Flat_Discount_Sales_Order_Gold.Text)

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Allowed_Flat_Discount_Sales_Order_Gold Set to " & T_Allowed_Flat_Discount_Sales_Order_Gold.Text & "  !")
        End If

    End Sub

    Private Sub Button46_Click(sender As Object, e As EventArgs) Handles Button46.Click
        ' Saves the update location to every VELTENIX_Config row and then copies it into Frm_Main,
        ' so the running program uses it without a reload.
        sql = "Update VELTENIX_Config Set Application_Update_Location= @Update_Location "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Update_Location", T_Application_Update_Location.Text)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' This assignment runs only after ExecuteNonQuery returns, so a failed write leaves the
        ' live value unchanged.
        Frm_Main.Application_Update_Location = T_Application_Update_Location.Text
        Cls_Other_Functions.LocalizedMsgBox("Application Update Location Updated Successfully !")
    End Sub

    Private Sub T_DownLoad_Location_TextChanged(sender As Object, e As EventArgs) Handles T_DownLoad_Location.TextChanged

    End Sub
    ''' <summary>
    ''' Same read as Load_Balance_Connection_NEW, but it reads Frm_Main.comPort1 and re-enables
    ''' Timer1 instead of Timer_Scale.
    ''' </summary>
    Public Sub Load_Balance_Connection()
        Try
            buffer = ""

            buffer = buffer + Frm_Main.comPort1.ReadExisting
        Catch
        End Try
        T_PORT_READER.Text += buffer
        Try
            ' Unlike the NEW version, whitespace-only input is not skipped here and is passed to
            ' Filter_Balance.
            If buffer <> "" Then


                T_Weight.Text = Cls_Filter_Balance_String.Filter_Balance(buffer)
            End If
        Catch
        End Try
        ' Timer1 is turned back on after every call, whether or not any data was read.
        Timer1.Enabled = True
        buffer = ""
    End Sub

End Class
