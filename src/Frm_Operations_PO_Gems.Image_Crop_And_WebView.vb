' Runs a mouse-driven crop tool on the gallery picture box and the WebView2 handlers that load a
' stone report into the form. B_CROP turns crop mode on. MouseDown, MouseMove and MouseUp then
' build cropRect in control pixels through the shared fields isCropMode, isDragging, startPoint
' and cropRect, and Paint outlines the rectangle. Save maps cropRect to image pixels and replaces
' the background image, while Cancel restores the form's originalImage. On the web side, a
' finished navigation carrying the token cookie triggers two page clicks. The report host's JSON
' response fills the form's fields and downloads an image into the same picture box, which can
' then be cropped.
Imports System.Data.SqlClient
Imports System.Net
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO
Imports Newtonsoft.Json
Imports System.Drawing.Design
Imports System.ComponentModel.Design
Imports Microsoft.Web.WebView2
Imports Microsoft.Web.WebView2.Core
Partial Public Class Frm_Operations_PO_Gems
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A drag starts only when an image is loaded and crop mode is on. The rectangle is reset to
    ''' zero size at the press point, so a click without movement leaves nothing to save.
    ''' </summary>
    Private Sub PB_Gallery1_MouseDown(sender As Object, e As MouseEventArgs) Handles PB_Gallery1.MouseDown
        If PB_Gallery1.BackgroundImage IsNot Nothing Then
            If isCropMode Then
                isDragging = True
                startPoint = e.Location
                cropRect = New Rectangle(e.Location, New Size(0, 0))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends the drag in every mode but keeps cropRect, so Save can still use the last rectangle.
    ''' </summary>
    Private Sub PB_Gallery1_MouseUp(sender As Object, e As MouseEventArgs) Handles PB_Gallery1.MouseUp
        isDragging = False
    End Sub

    ''' <summary>
    ''' Width and height are measured from the press point, so only a drag down and to the right
    ''' gives a positive size. Any other direction gives a rectangle that Paint skips and Save
    ''' ignores.
    ''' </summary>
    Private Sub PB_Gallery1_MouseMove(sender As Object, e As MouseEventArgs) Handles PB_Gallery1.MouseMove
        If isDragging Then
            Dim newWidth As Integer = e.X - startPoint.X
            Dim newHeight As Integer = e.Y - startPoint.Y
            If isCropMode Then
                cropRect = New Rectangle(startPoint.X, startPoint.Y, newWidth, newHeight)
                PB_Gallery1.Refresh()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Draws a 2-pixel red outline only while crop mode is on and the rectangle has a positive
    ''' size, so clearing cropRect and refreshing removes the outline.
    ''' </summary>
    Private Sub PB_Gallery1_Paint(sender As Object, e As PaintEventArgs) Handles PB_Gallery1.Paint
        If cropRect.Width > 0 AndAlso cropRect.Height > 0 Then
            If isCropMode Then
                Using pen As New Pen(Color.Red, 2)
                    e.Graphics.DrawRectangle(pen, cropRect)
                End Using
            End If
        End If
    End Sub


    ''' <summary>
    ''' Enters crop mode and clears any earlier rectangle, then refreshes so a stale outline
    ''' disappears before the next drag.
    ''' </summary>
    Private Sub B_CROP_Click(sender As Object, e As EventArgs) Handles B_CROP.Click
        If PB_Gallery1.BackgroundImage IsNot Nothing Then
            isCropMode = True
            cropRect = Rectangle.Empty
            PB_Gallery1.Refresh()
        End If
    End Sub


    ''' <summary>
    ''' Runs only when a positive-size rectangle exists. The letterbox offset matters when the box
    ''' and image aspect ratios differ. Example: a 2000x1000 image in a 400x300 box gives scale
    ''' max(5, 3.33) = 5, a displayed size of 400x200 and offsetY (300-200)/2 = 50, so a drag
    ''' starting at y=70 maps to image row 100.
    ''' </summary>
    Private Sub B_Save_Crop_Click(sender As Object, e As EventArgs) Handles B_Save_Crop.Click
        If PB_Gallery1.BackgroundImage IsNot Nothing AndAlso cropRect.Width > 0 AndAlso cropRect.Height > 0 Then
            Dim originalImage As Bitmap = CType(PB_Gallery1.BackgroundImage, Bitmap)

            ' cropRect is in control pixels; the Zoom letterbox offset is removed and one scale,
            ' the same for both axes, converts it to image pixels.
            ' Example: a 2000x1000 image in a 400x200 box gives scale 5, so a drag rectangle
            ' (40,20,100,50) crops (200,100,500,250).
            Dim scaleX = Math.Max(CDbl(originalImage.Width) / CDbl(PB_Gallery1.ClientSize.Width), CDbl(originalImage.Height) / CDbl(PB_Gallery1.ClientSize.Height))
            Dim scaleY = scaleX
            Dim offsetX = (PB_Gallery1.ClientSize.Width - originalImage.Width / scaleX) / 2
            Dim offsetY = (PB_Gallery1.ClientSize.Height - originalImage.Height / scaleY) / 2

            Dim rect As New Rectangle With {
                               .X = CInt((cropRect.X - offsetX) * scaleX),
                               .Y = CInt((cropRect.Y - offsetY) * scaleY),
                               .Width = CInt(cropRect.Width * scaleX),
                               .Height = CInt(cropRect.Height * scaleY)
                                           }

            ' The destination is the same size as the source rectangle, so DrawImage copies the
            ' pixels one to one.
            Dim croppedImage As New Bitmap(rect.Width, rect.Height)
            Using g As Graphics = Graphics.FromImage(croppedImage)
                g.DrawImage(originalImage, New Rectangle(0, 0, croppedImage.Width, croppedImage.Height), rect, GraphicsUnit.Pixel)
            End Using

            ' The cropped bitmap becomes the new background, so a later crop works on the already
            ' cropped image and its own scale.
            PB_Gallery1.BackgroundImage = croppedImage
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom


            ' Leaving crop mode and clearing the rectangle stops Paint from drawing the old
            ' outline over the new image.
            isCropMode = False
            cropRect = Rectangle.Empty
            PB_Gallery1.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Restores a new copy of the form's originalImage field when it is set. Crop mode and the
    ''' rectangle are reset in both cases.
    ''' </summary>
    Private Sub B_Cancel_Crop_Click(sender As Object, e As EventArgs) Handles B_Cancel_Crop.Click
        If originalImage IsNot Nothing Then
            PB_Gallery1.BackgroundImage = New Bitmap(originalImage)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        End If


        isCropMode = False
        cropRect = Rectangle.Empty
        PB_Gallery1.Refresh()
    End Sub

    ''' <summary>
    ''' Acts only on requests whose URI starts with the report host prefix. It reads the response
    ''' already attached to the event args as UTF-8 text and writes it to the console. Nothing is
    ''' done when no response or content is present.
    ''' </summary>
    Private Async Function WebView2_WebResourceRequestedAsync(sender As Object, e As CoreWebView2WebResourceRequestedEventArgs) As Task
        If e.Request.Uri.StartsWith("https://rdwb.gia.edu") Then
            Try
                Dim response As CoreWebView2WebResourceResponse = e.Response
                If response IsNot Nothing Then
                    Dim content As System.IO.Stream = response.Content
                    If content IsNot Nothing Then
                        Using reader As New StreamReader(content, System.Text.Encoding.UTF8)
                            Dim responseText As String = Await reader.ReadToEndAsync()
                            Console.WriteLine(responseText)
                        End Using
                    End If
                End If

            Catch ex As Exception
                Console.WriteLine("Error reading response content: " & ex.Message)
            End Try
        End If
    End Function
    ''' <summary>
    ''' After each navigation, reads the cookies for the current page. For each cookie named exactly
    ''' "rdwb-token" (the match is case-sensitive), it runs two scripts in order: first the decline
    ''' button is clicked, then the search button.
    ''' </summary>
    Private Async Sub WebView21_NavigationCompleted(sender As Object, e As CoreWebView2NavigationCompletedEventArgs) Handles WebView21.NavigationCompleted
        Try
            If WebView21.CoreWebView2 IsNot Nothing Then
                Dim cookies As List(Of CoreWebView2Cookie) = Await WebView21.CoreWebView2.CookieManager.GetCookiesAsync(WebView21.CoreWebView2.Source)

                For Each cookie As CoreWebView2Cookie In cookies
                    If cookie.Name.Equals("rdwb-token") Then
                        Console.WriteLine($"Cookie: {cookie.Name}")
                        Dim script2 As String = "document.querySelector('a.declineAllButtonLower').click();"
                        Await WebView21.ExecuteScriptAsync(script2)
                        Dim script22 As String = "document.querySelector('.btn.search-btn').click();"
                        Await WebView21.CoreWebView2.ExecuteScriptAsync(script22)
                    End If
                Next
            End If

        Catch ex As Exception
            MessageBox.Show($"Error retrieving cookies: {ex.Message}")
        End Try
    End Sub
    ''' <summary>
    ''' Acts only on responses from the report host. The body is read as UTF-8 and parsed as JSON,
    ''' and the results fill the form's stone fields and gallery image. Any error is caught by the
    ''' outer handler.
    ''' </summary>
    Private Async Function WebView2_WebResourceResponseReceivedAsync(sender As Object, e As CoreWebView2WebResourceResponseReceivedEventArgs) As Task
        If e.Request.Uri.StartsWith("https://rdwb.gia.edu") Then
            Try
                Dim responseStream As System.IO.Stream = Await e.Response.GetContentAsync()

                If responseStream IsNot Nothing Then
                    Using reader As New StreamReader(responseStream, System.Text.Encoding.UTF8)
                        Dim responseText As String = Await reader.ReadToEndAsync()
                        Console.WriteLine(responseText)

                        ' The JSON is reindented into RichTextBox1 and then parsed from that text
                        ' into the typed report. The box therefore shows exactly what the fields
                        ' were read from.
                        Dim jsonObject = JsonConvert.DeserializeObject(responseText)

                        RichTextBox1.Text = JsonConvert.SerializeObject(jsonObject, Formatting.Indented)
                        Dim rootObject As GIAReport = JsonConvert.DeserializeObject(Of GIAReport)(Me.RichTextBox1.Text)
                        ' Replace is case-sensitive, so four spellings are stripped. Plurals
                        ' go before singulars so no stray "s" is left; "1.01 Carats" becomes
                        ' "1.01".
                        T_Carat.Text = rootObject.WEIGHT.ToString.Replace("carats", "").Replace("carat", "").Trim()
                        T_Carat.Text = T_Carat.Text.Replace("Carats", "").Trim()
                        T_Carat.Text = T_Carat.Text.Replace("Carat", "").Trim()
                        CB_Cut.Text = rootObject.SHAPE
                        CB_Finish_Cut.Text = rootObject.CUT_GRADE
                        CB_Color.Text = rootObject.COLOR_GRADE
                        CB_Clarity.Text = rootObject.CLARITY_GRADE
                        CB_Finish_Cut.Text = rootObject.CUT_GRADE
                        CB_Finish_Polish.Text = rootObject.POLISH
                        CB_Finish_Symmetry.Text = rootObject.SYMMETRY
                        CB_FL.Text = rootObject.FLUORESCENCE
                        ' Any non-blank inscription marks the stone as laser inscribed. A blank or
                        ' all-space value clears the check box.
                        If rootObject.INSCRIPTION.ToString().Trim() <> "" Then
                            CB_LASER.Checked = True
                        Else
                            CB_LASER.Checked = False
                        End If
                        T_TABLE_PERCENTAGE.Text = rootObject.TABLE
                        T_TD_PERCENTAGE.Text = rootObject.DEPTH
                        ' Drops " mm" and splits on "x". Three parts read as length, width, depth:
                        ' "6.50 x 6.55 x 4.01 mm" gives 6.50, 6.55, 4.01. Two parts mean the first
                        ' holds a range: "6.50 - 6.55 x 4.01 mm" splits "6.50 - 6.55" on "-" into
                        ' length 6.50 and width 6.55, with depth 4.01. Any other part count leaves
                        ' all three boxes blank.
                        Dim measurements As String() = rootObject.MEASUREMENTS.Replace(" mm", "").Split("x"c)
                        Dim length As String = ""
                        Dim width As String = ""
                        Dim depth As String = ""

                        If measurements.Length = 3 Then
                            length = measurements(0).Trim()
                            width = measurements(1).Trim()
                            depth = measurements(2).Trim()
                        ElseIf measurements.Length = 2 Then
                            Dim length_width As String() = measurements(0).Trim().Split("-"c)
                            If length_width.Length = 2 Then
                                length = length_width(0).Trim()
                                width = length_width(1).Trim()
                            End If
                            depth = measurements(1).Trim()
                        End If
                        Me.T_DIMENSIONS_LENGTH.Text = length
                        Me.T_DIMENSIONS_WIDTH.Text = width
                        Me.T_DIMENSIONS_DEPTH.Text = depth

                        ' The stone name and count are fixed for every report loaded through this
                        ' path.
                        CB_Stone_Name.Text = "White Diamond"
                        T_Stones_Count.Text = "1"
                        LabelPleaseWait.Visible = False

                        ' The main image is tried first and the plot image second. If both fail,
                        ' the picture box is cleared and an error is shown.
                        Try
                            Using client As New WebClient()
                                ' The main image is awaited without blocking the form while it
                                ' arrives.
                                Dim imageData As Byte() = Await client.DownloadDataTaskAsync(rootObject.PROPIMG)

                                Using memoryStream As New MemoryStream(imageData)
                                    Using loadedImage As Image = Image.FromStream(memoryStream)
                                        PB_Gallery1.BackgroundImage = New Bitmap(loadedImage)
                                    End Using
                                    PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                                End Using
                            End Using
                        Catch ex As Exception
                            Try
                                Using client As New WebClient()
                                    ' The fallback plot image is fetched with the synchronous
                                    ' DownloadData, so the form waits while it arrives.
                                    Dim imageData As Byte() = client.DownloadData(rootObject.PLOTIMG)

                                    Using memoryStream As New MemoryStream(imageData)
                                        Using loadedImage As Image = Image.FromStream(memoryStream)
                                            PB_Gallery1.BackgroundImage = New Bitmap(loadedImage)
                                        End Using
                                        PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                                    End Using
                                End Using
                            Catch
                                ' Clearing the background here also means crop mode has no image
                                ' to work on until another image loads.
                                PB_Gallery1.BackgroundImage = Nothing
                                MessageBox.Show("The report image could not be downloaded.")
                            End Try
                        End Try

                    End Using
                End If

            Catch ex As Exception
                ' A parse failure is logged and shown, and fields filled before the failure keep
                ' their new values.
                Console.WriteLine("Error reading response content: " & ex.Message)
                MessageBox.Show($"Error reading the report: {ex.Message}")
            End Try
        End If
    End Function

End Class
