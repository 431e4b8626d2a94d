' Gathers shared helpers for a Windows Forms application: runtime translation of forms, menus,
' message boxes and hover tooltips; image padding and JPEG compression; CSV quoting and
' delimited-text import; URL shortening; and calls to a Shopify store's admin REST API that read
' and set prices and stock. Translation reads a .resx file from a fixed disk path when it exists,
' otherwise an embedded resource set, and each resource value is a JSON object mapping culture
' codes to text. A control's source text is kept in its Tag, and both the form translator and the
' hover tooltips use it as the lookup key, so the first translation or hover pins it. Hover
' tooltips depend on the shared SelectedHoverLanguage, which SetHoverLanguage sets. The store
' methods log failures to the console or debug output and return False or -1.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports System.IO
Imports CrystalDecisions.Shared
Imports RestSharp
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Drawing

Public Class Cls_Other_Functions

    ''' <summary>
    ''' Culture code that ShowHoverTranslation reads on every hover. It is shared by all forms, so a
    ''' change through SetHoverLanguage applies to the next hover everywhere. An empty or whitespace
    ''' value turns the hover labels off.
    ''' </summary>
    Public Shared SelectedHoverLanguage As String = "en"

    Public Shared Function RemoveHtmlTags(ByVal html As String) As String
        ' The lazy pattern removes each shortest "<...>" run, so "<b>Hi</b> there" becomes "Hi
        ' there". Because "." does not match a line break, a tag split across lines stays in
        ' place.
        Dim reg As New System.Text.RegularExpressions.Regex("<.*?>")
        Return reg.Replace(html, "")
    End Function

    ''' <summary>
    ''' Walks the control tree depth-first and wires hover handlers onto buttons, labels, check
    ''' boxes and radio buttons at any nesting depth. Each call attaches another handler pair, so
    ''' calling it twice on the same form runs both handlers twice per hover.
    ''' </summary>
    Public Shared Sub ApplyHoverTranslations(ByVal root As Control)
        For Each ctrl As Control In root.Controls
            If TypeOf ctrl Is Button OrElse TypeOf ctrl Is Label OrElse TypeOf ctrl Is CheckBox OrElse TypeOf ctrl Is RadioButton Then
                ' The text is captured before any translation changes Text, so the tooltip lookup
                ' key stays in the source language. A Tag that is already set, for instance by
                ' TranslateControlText, is left as it is.
                If ctrl.Tag Is Nothing Then
                    ctrl.Tag = ctrl.Text ' ✅ Make sure English is stored somewhere safe
                End If

                AddHandler ctrl.MouseHover, AddressOf ShowHoverTranslation
                AddHandler ctrl.MouseLeave, AddressOf HideHoverTranslation
            End If

            If ctrl.HasChildren Then
                ApplyHoverTranslations(ctrl)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds a translated label next to the cursor each time the mouse rests on a wired control.
    ''' The label belongs to the form rather than the control, so it can overlap neighbouring
    ''' controls. HideHoverTranslation removes it on MouseLeave.
    ''' </summary>
    Private Shared Sub ShowHoverTranslation(sender As Object, e As EventArgs)
        Dim ctrl As Control = CType(sender, Control)
        ' Tag holds the source text set by ApplyHoverTranslations or TranslateControlText, and it
        ' is the key passed to TranslateMessage.
        Dim fullText As String = ctrl.Tag.ToString()
        Dim backColor As Color = Color.White
        Dim ForeColor As Color = Color.Black
        Dim OffsetY As Integer = 5

        If String.IsNullOrWhiteSpace(SelectedHoverLanguage) Then Exit Sub

        Dim selectedLang As String = SelectedHoverLanguage
        ' TranslateMessage reloads the resources on every hover. When the language has no entry,
        ' it returns the source text itself.
        Dim translatedText As String = TranslateMessage(fullText, selectedLang)

        ' The "HoverLabel" tag marks this label so that HideHoverTranslation can find it among the
        ' form's controls.
        Dim hoverLabel As New Label With {
        .AutoSize = True,
        .BackColor = backColor,
        .ForeColor = ForeColor,
        .Text = translatedText,
        .Font = New Font("Arial", 10, FontStyle.Bold),
        .BorderStyle = BorderStyle.FixedSingle,
        .Tag = "HoverLabel"
    }

        ' Cursor.Position is in screen coordinates. Converting it to the form's client coordinates
        ' puts the label under the pointer, and OffsetY then moves it 5 pixels down. Example: a
        ' cursor at screen (400,300) on a form whose client origin is at screen (100,80) gives
        ' (300,225), so the label goes at (300,230).
        Dim pos As Point = ctrl.FindForm.PointToClient(Cursor.Position)
        hoverLabel.Location = New Point(pos.X, pos.Y + OffsetY)

        ' The label is added to the form's top-level collection, which is the only collection
        ' HideHoverTranslation searches. BringToFront keeps it above controls that were added
        ' earlier.
        ctrl.FindForm.Controls.Add(hoverLabel)
        hoverLabel.BringToFront()
    End Sub

    ''' <summary>
    ''' Affects only the language of later hovers. Labels already on screen and texts set by
    ''' SwitchLanguage stay as they are.
    ''' </summary>
    Public Shared Sub SetHoverLanguage(langCode As String)
        SelectedHoverLanguage = langCode
    End Sub

    ''' <summary>
    ''' Removes and disposes the first control on the form that is tagged "HoverLabel".
    ''' </summary>
    Private Shared Sub HideHoverTranslation(sender As Object, e As EventArgs)
        If Not TypeOf sender Is Control Then Return

        Dim ctrl As Control = CType(sender, Control)
        Dim form = ctrl.FindForm()

        If form Is Nothing Then Return

        ' Only the form's top-level controls are checked. Leaving the loop right after Remove also
        ' keeps the For Each valid, because the collection changes during the loop.
        For Each child As Control In form.Controls
            If child.Tag IsNot Nothing AndAlso child.Tag.ToString() = "HoverLabel" Then
                form.Controls.Remove(child)
                child.Dispose()
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Translates every supported control and menu item on the form into the given culture. Returns
    ''' True when at least one text changed, and False when nothing matched, for example when no
    ''' JSON value has a member for that culture.
    ''' </summary>
    Public Shared Function SwitchLanguage(form As System.Windows.Forms.Form, culture As String) As Boolean
        Dim resourceManager As System.Resources.ResourceManager = Nothing
        Dim resourceDictionary As Dictionary(Of String, String) = Nothing
        Dim primaryResourcePath As String = "C:\Backoffice\RS_SwitchLanguage.resx"
        Dim fallbackResourceName As String = "SyriLix.RS_SwitchLanguage"
        Dim translationFound As Boolean = False

        ' Attempt to load resources and check for missing translations
        LoadResources(resourceManager, resourceDictionary, primaryResourcePath, fallbackResourceName)
        ' translationFound is passed ByRef through the whole recursion, so a single hit anywhere
        ' in the tree sets it.
        TranslateControls(form.Controls, resourceDictionary, resourceManager, culture, translationFound)

        Return translationFound
    End Function


    ''' <summary>
    ''' Looks a message up by a normalized key and returns its text in the given culture. It returns
    ''' messageKey unchanged when there is no entry, no member for the culture, or no resources.
    ''' </summary>
    Public Shared Function TranslateMessage(messageKey As String, culture As String) As String
        Dim resourceManager As System.Resources.ResourceManager = Nothing
        Dim resourceDictionary As Dictionary(Of String, String) = Nothing
        Dim primaryResourcePath As String = "C:\Backoffice\RS_SwitchLanguage.resx"
        Dim fallbackResourceName As String = "SyriLix.RS_SwitchLanguage"

        LoadResources(resourceManager, resourceDictionary, primaryResourcePath, fallbackResourceName)

        ' Clean the message key to match the resource keys
        Dim cleanKey As String = messageKey.Replace(" ", "").Replace("$", "").Replace("=", "").Trim().ToUpper()
        Dim resourceJson As String = Nothing

        ' LoadResources fills only one source: the dictionary when the file exists, otherwise the
        ' manager. A key missing from the file is therefore never looked up in the embedded
        ' resources.
        If resourceDictionary IsNot Nothing AndAlso resourceDictionary.ContainsKey(cleanKey) Then
            resourceJson = resourceDictionary(cleanKey)
        ElseIf resourceManager IsNot Nothing Then
            resourceJson = resourceManager.GetString(cleanKey)
        End If

        If resourceJson IsNot Nothing Then
            ' Each value must be a JSON object keyed by culture code. For example,
            ' {"en":"Save","fr":"Enregistrer"} with culture "fr" gives "Enregistrer". A value that
            ' is not valid JSON makes Parse throw to the caller.
            Dim resourceObject As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(resourceJson)
            ' The "?." operator yields Nothing when the culture member is absent, so the method
            ' falls through to returning messageKey.
            Dim translatedText As String = resourceObject(culture)?.ToString()
            If translatedText IsNot Nothing Then
                Return translatedText
            End If
        End If

        Return messageKey
    End Function

    ''' <summary>
    ''' Public, so it can also run on part of a form with resources that are already loaded; as with
    ''' LoadResources, one of the two resource arguments is normally Nothing. It handles buttons,
    ''' labels and check boxes (radio buttons are not included here) plus MenuStrip items.
    ''' </summary>
    Public Shared Sub TranslateControls(controls As System.Windows.Forms.Control.ControlCollection, resourceDictionary As Dictionary(Of String, String), resourceManager As System.Resources.ResourceManager, culture As String, ByRef translationFound As Boolean)
        For Each ctrl As System.Windows.Forms.Control In controls
            If TypeOf ctrl Is System.Windows.Forms.Button OrElse TypeOf ctrl Is System.Windows.Forms.Label OrElse TypeOf ctrl Is System.Windows.Forms.CheckBox Then
                TranslateControlText(ctrl, resourceDictionary, resourceManager, culture, translationFound)
            ElseIf TypeOf ctrl Is System.Windows.Forms.MenuStrip Then
                Dim menuStrip As System.Windows.Forms.MenuStrip = CType(ctrl, System.Windows.Forms.MenuStrip)

                ' Top-level items are type-checked like submenu items, so a separator or any other
                ' item type is skipped.
                For Each menuItem As System.Windows.Forms.ToolStripItem In menuStrip.Items
                    If TypeOf menuItem Is System.Windows.Forms.ToolStripMenuItem Then
                        TranslateMenuItem(CType(menuItem, System.Windows.Forms.ToolStripMenuItem), resourceDictionary, resourceManager, culture, translationFound)
                    End If

                Next
            End If

            ' Recurses into every control that has children, including panels and group boxes that
            ' are not translated themselves.
            If ctrl.HasChildren Then
                TranslateControls(ctrl.Controls, resourceDictionary, resourceManager, culture, translationFound)
            End If
        Next
    End Sub

    Private Shared Sub TranslateControlText(ctrl As System.Windows.Forms.Control, resourceDictionary As Dictionary(Of String, String), resourceManager As System.Resources.ResourceManager, culture As String, ByRef translationFound As Boolean)
        ' Tag keeps the first text seen, so a later switch to another culture still looks up the
        ' original text. Without this, a second switch would search for the caption from the
        ' previous translation, such as the French one, as its key.
        If ctrl.Tag Is Nothing Then
            ctrl.Tag = ctrl.Text
        End If

        ' Example: "Save As" becomes "SAVEAS". Only spaces are removed here, unlike in
        ' TranslateMessage.
        Dim resourceKey As String = ctrl.Tag.ToString().Replace(" ", "").Trim().ToUpper()
        Dim resourceJson As String = Nothing

        If resourceDictionary IsNot Nothing AndAlso resourceDictionary.ContainsKey(resourceKey) Then
            resourceJson = resourceDictionary(resourceKey)
        ElseIf resourceManager IsNot Nothing Then
            resourceJson = resourceManager.GetString(resourceKey)
        End If

        If resourceJson IsNot Nothing Then
            Dim resourceObject As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(resourceJson)
            Dim translatedText As String = resourceObject(culture)?.ToString()
            If translatedText IsNot Nothing Then
                ctrl.Text = translatedText
                ' Set only when a match is found; it is never reset to False here, so it stays
                ' True across the rest of the walk.
                translationFound = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Translates one menu item and then recurses into its drop-down items, so submenus at any
    ''' depth are handled. Separators and other non-menu items are skipped together with anything
    ''' beneath them.
    ''' </summary>
    Private Shared Sub TranslateMenuItem(menuItem As System.Windows.Forms.ToolStripMenuItem, resourceDictionary As Dictionary(Of String, String), resourceManager As System.Resources.ResourceManager, culture As String, ByRef translationFound As Boolean)
        If menuItem.Tag Is Nothing Then
            ' 🔹 Store the original English text in Tag for future reference
            menuItem.Tag = menuItem.Text
        End If

        Dim resourceKey As String = menuItem.Tag.ToString().Replace(" ", "").Trim().ToUpper()
        Dim resourceJson As String = Nothing

        ' 🔹 Try to get translation from dictionary first
        If resourceDictionary IsNot Nothing AndAlso resourceDictionary.ContainsKey(resourceKey) Then
            resourceJson = resourceDictionary(resourceKey)
        ElseIf resourceManager IsNot Nothing Then
            resourceJson = resourceManager.GetString(resourceKey)
        End If

        ' 🔹 If we got a translation, update the text
        If resourceJson IsNot Nothing Then
            Dim resourceObject As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(resourceJson)
            Dim translatedText As String = resourceObject(culture)?.ToString()
            If translatedText IsNot Nothing Then
                menuItem.Text = translatedText
                translationFound = True
            End If
        End If

        ' 🔹 Translate submenu items (if they are MenuItems)
        For Each subItem As System.Windows.Forms.ToolStripItem In menuItem.DropDownItems
            If TypeOf subItem Is System.Windows.Forms.ToolStripMenuItem Then
                TranslateMenuItem(CType(subItem, System.Windows.Forms.ToolStripMenuItem), resourceDictionary, resourceManager, culture, translationFound)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills only one of the two ByRef outputs. If the file at primaryResourcePath exists, it reads
    ''' the .resx entry by entry into a dictionary; otherwise it creates a ResourceManager over the
    ''' named embedded resources of this assembly. The file is read again on every call, so edits
    ''' take effect without a restart.
    ''' </summary>
    Private Shared Sub LoadResources(ByRef resourceManager As System.Resources.ResourceManager, ByRef resourceDictionary As Dictionary(Of String, String), primaryResourcePath As String, fallbackResourceName As String)
        If File.Exists(primaryResourcePath) Then
            resourceDictionary = New Dictionary(Of String, String)()

            Using reader As New System.Resources.ResXResourceReader(primaryResourcePath)
                For Each dictionaryEntry As System.Collections.DictionaryEntry In reader
                    ' Keys and values are stored through ToString. A duplicate key would make
                    ' Dictionary.Add throw.
                    resourceDictionary.Add(dictionaryEntry.Key.ToString(), dictionaryEntry.Value.ToString())
                Next
            End Using
        Else
            resourceManager = New System.Resources.ResourceManager(fallbackResourceName, GetType(Cls_Other_Functions).Assembly)

        End If
    End Sub
    ''' <summary>
    ''' Shows a message box whose prompt and title are translated into Frm_Main.Default_Language.
    ''' Each text is looked up as its own key through TranslateMessage and falls back to the text
    ''' that was passed in.
    ''' </summary>
    Public Shared Function LocalizedMsgBox(prompt As String, buttons As MsgBoxStyle, title As String) As MsgBoxResult
        Dim resourceManager As System.Resources.ResourceManager = Nothing
        Dim resourceDictionary As Dictionary(Of String, String) = Nothing
        Dim primaryResourcePath As String = "C:\Backoffice\RS_SwitchLanguage.resx"
        Dim fallbackResourceName As String = "SyriLix.RS_SwitchLanguage"
        Dim selectedLanguage As String = Frm_Main.Default_Language

        LoadResources(resourceManager, resourceDictionary, primaryResourcePath, fallbackResourceName)

        Dim LocalizedPrompt As String = TranslateMessage(prompt, selectedLanguage)
        Dim LocalizedTitle As String = TranslateMessage(title, selectedLanguage)

        Return MsgBox(LocalizedPrompt, buttons, LocalizedTitle)
    End Function
    ''' <summary>
    ''' Unlike the other overloads, this one shows the prompt exactly as given, with a fixed
    ''' "Message" title and an OK button, and does no lookup.
    ''' </summary>
    Public Shared Function LocalizedMsgBox(prompt As String) As MsgBoxResult

        Return MsgBox(prompt, MsgBoxStyle.OkOnly, "Message")
    End Function
    ''' <summary>
    ''' This overload translates the prompt as the three-argument one does, with the title "Message".
    ''' </summary>
    Public Shared Function LocalizedMsgBox(prompt As String, buttons As MsgBoxStyle) As MsgBoxResult
        ' "Message" also goes through the lookup, so an entry keyed "MESSAGE" localizes the title.
        Return LocalizedMsgBox(prompt, buttons, "Message")
    End Function

    ''' <summary>
    ''' Pads the image with white to a target height-to-width ratio and scales the result to
    ''' 500×500. It then encodes it as JPEG at falling quality until it fits maxFileSizeKB, and
    ''' returns the image decoded from those bytes. The caller owns the returned image.
    ''' </summary>
    Public Shared Function ResizeAndPadImageWithCompression(originalImage As Image, targetAspectRatio As Double, maxFileSizeKB As Integer) As Image
        Dim originalWidth As Integer = originalImage.Width
        Dim originalHeight As Integer = originalImage.Height

        Dim targetWidth As Integer
        Dim targetHeight As Integer

        ' targetAspectRatio is height over width. Example: 800×600 with ratio 1.0 gives 800 > 600,
        ' so the canvas is 800×800. With ratio 0.5, 400 is not greater than 600, so the height
        ' stays 600 and the width becomes 1200. In both cases the original fits on the canvas.
        If originalWidth * targetAspectRatio > originalHeight Then
            targetWidth = originalWidth
            targetHeight = CInt(originalWidth * targetAspectRatio)
        Else
            targetHeight = originalHeight
            targetWidth = CInt(originalHeight / targetAspectRatio)
        End If

        Dim squareBitmap As New Bitmap(targetWidth, targetHeight)

        ' Draw on white background
        Using g As Graphics = Graphics.FromImage(squareBitmap)
            g.Clear(Color.White)
            ' Integer division centers the image. For 800×600 on an 800×800 canvas, x = 0 and y =
            ' 100, which leaves 100-pixel white bands at the top and bottom.
            Dim x As Integer = (targetWidth - originalWidth) \ 2
            Dim y As Integer = (targetHeight - originalHeight) \ 2
            g.DrawImage(originalImage, x, y, originalWidth, originalHeight)
        End Using

        ' Resize to 500x500
        Dim resizedSquareBitmap As New Bitmap(squareBitmap, 500, 500)
        squareBitmap.Dispose()

        ' Now compress down to the size limit
        Dim encoderParams As New System.Drawing.Imaging.EncoderParameters(1)
        Dim jpgEncoder As System.Drawing.Imaging.ImageCodecInfo = GetEncoder(System.Drawing.Imaging.ImageFormat.Jpeg)

        ' Start from high quality and reduce if needed
        Dim quality As Long = 100

        Using ms As New System.IO.MemoryStream()
            Do
                encoderParams.Param(0) = New System.Drawing.Imaging.EncoderParameter(System.Drawing.Imaging.Encoder.Quality, quality)
                resizedSquareBitmap.Save(ms, jpgEncoder, encoderParams)

                ' The qualities tried are 100, 90, … 10, so there are at most ten encodings. The
                ' limit is in bytes: maxFileSizeKB = 150 means 153,600 bytes. At quality 10 the
                ' loop stops even if the result is still too large.
                If ms.Length <= maxFileSizeKB * 1024 OrElse quality <= 10 Then
                    Exit Do
                End If

                quality -= 10
                ' After Save, the stream position sits at the end. Without the truncation, the
                ' next encoding would be appended and Length would count both images.
                ms.SetLength(0) ' Important: Reset stream before re-saving
            Loop

            ' The bitmap is read back from the last JPEG bytes saved: under the limit, or at quality 10.
            ' Image.FromStream needs its stream open while the image lives, so it gets its own copy.
            resizedSquareBitmap.Dispose()
            resizedSquareBitmap = Image.FromStream(New System.IO.MemoryStream(ms.ToArray()))
            ms.Dispose()
            ms.Flush()
        End Using

        ' Return the bitmap decoded from the compressed JPEG bytes
        Return resizedSquareBitmap
    End Function

    ''' <summary>
    ''' Scans the installed image decoders for one whose FormatID equals the format's GUID, and
    ''' returns Nothing when none matches. It supplies the JPEG codec that is passed to Image.Save.
    ''' </summary>
    Public Shared Function GetEncoder(format As System.Drawing.Imaging.ImageFormat) As System.Drawing.Imaging.ImageCodecInfo
        Dim codecs As System.Drawing.Imaging.ImageCodecInfo() = System.Drawing.Imaging.ImageCodecInfo.GetImageDecoders()

        For Each codec As System.Drawing.Imaging.ImageCodecInfo In codecs
            If codec.FormatID = format.Guid Then
                Return codec
            End If
        Next

        Return Nothing
    End Function


    ''' <summary>
    ''' Loads the picture at path as a copy, so the file is not kept open.
    ''' </summary>
    Public Shared Function Load_Image_Copy(path As String) As Image
        Using img As Image = Image.FromFile(path)
            ' The new Bitmap has the source's pixel size. The caller owns it and must dispose it.
            Return New Bitmap(img)
        End Using
    End Function

    ''' <summary>
    ''' A CSV field: quoted, with its quotes doubled, when it holds a comma, a quote or a line break.
    ''' </summary>
    Public Shared Function Csv_Field(value As String) As String
        ' Example: a"b,c becomes "a""b,c". Text that holds none of the four characters is returned
        ' unchanged.
        If value.Contains(",") OrElse value.Contains("""") OrElse value.Contains(vbCr) OrElse value.Contains(vbLf) Then
            Return """" & value.Replace("""", """""") & """"
        End If
        Return value
    End Function

    ''' <summary>
    ''' Pads the image with white to a square whose side is the longer dimension. Example: 300×500
    ''' becomes 500×500 with x = 100 and y = 0. The caller owns the returned Bitmap.
    ''' </summary>
    Public Shared Function ResizeAndPadImage(ByVal originalImage As Image, ByVal targetAspectRatio As Double) As Image
        ' Calculate the target width and height based on the aspect ratio
        Dim originalWidth As Integer = originalImage.Width
        Dim originalHeight As Integer = originalImage.Height

        Dim targetWidth As Integer
        Dim targetHeight As Integer

        ' Determine if we need to adjust width or height to maintain the aspect ratio
        If originalWidth * (1) > originalHeight Then
            targetWidth = originalWidth
            targetHeight = CInt(originalWidth * 1)
        Else
            targetHeight = originalHeight
            targetWidth = CInt(originalHeight / 1)
        End If

        ' Create a new image with the target dimensions
        Dim newImage As New Bitmap(targetWidth, targetHeight)

        ' Draw the original image onto the new image, centered
        Using g As Graphics = Graphics.FromImage(newImage)
            g.Clear(Color.White) ' Use white background
            Dim x As Integer = (targetWidth - originalWidth) \ 2
            Dim y As Integer = (targetHeight - originalHeight) \ 2
            g.DrawImage(originalImage, x, y, originalWidth, originalHeight)
        End Using

        Return newImage
    End Function

    Public Shared Function ReplaceMultipleLineBreaks(ByVal input As String) As String
        ' Collapses each run of LF characters into one, so "a\n\n\nb" becomes "a\nb". In
        ' "\r\n\r\n" the LFs are not next to each other, so it stays as it is.
        Dim regex As New System.Text.RegularExpressions.Regex(vbLf & "+")
        Dim result As String = regex.Replace(input, vbLf)

        ' Remove leading \r\n
        result = result.TrimStart(New Char() {})

        Return result
    End Function

    ''' <summary>
    ''' Reads a delimited text file into a DataTable of string columns. The first non-empty line
    ''' sets the column count, and it supplies the column names when header is True. Returns Nothing
    ''' when the file has no non-empty line.
    ''' </summary>
    Public Shared Function txt_to_data(filename As String, header As Boolean, delimiter As String) As DataTable
        Dim data As New DataTable()

        Dim reader As StreamReader = New StreamReader(filename)

        Dim fileData As String = reader.ReadToEnd
        reader.Close()

        ' Lines are split on Environment.NewLine only, so on Windows a file with bare LF line
        ' endings is read as one record. Blank lines are dropped.
        Dim records() As String = fileData.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)

        If records.Count = 0 Then Return Nothing


        Dim columnIndex As Integer = 0

        ' When header is True, duplicate names in the first line make Columns.Add throw.
        For Each record As String In records(0).Split(New String() {delimiter}, StringSplitOptions.None)
            If header Then
                'add column with header name
                data.Columns.Add(record)
                data.Columns(columnIndex).Caption = record
            Else
                'add column without name
                data.Columns.Add(String.Format("Column{0}", columnIndex))
                data.Columns(columnIndex).Caption = String.Format("Column{0}", columnIndex + 1)
            End If
            columnIndex += 1
        Next


        If header Then
            For i As Integer = 1 To (records.Count - 1)
                Dim row As DataRow = data.NewRow()

                columnIndex = 0

                ' A line with fewer fields leaves its remaining cells DBNull. A line with more
                ' fields than the first line makes the row indexer throw. Quotes are not handled,
                ' so a quoted value that contains the delimiter is split.
                For Each record As String In records(i).Split(New String() {delimiter}, StringSplitOptions.None)
                    row(columnIndex) = record
                    columnIndex += 1
                Next

                data.Rows.Add(row)
            Next
        Else
            'When header = false
            '------------------
            For i As Integer = 0 To (records.Count - 1)
                Dim row As DataRow = data.NewRow()

                columnIndex = 0

                For Each record As String In records(i).Split(New String() {delimiter}, StringSplitOptions.None)

                    row(columnIndex) = record
                    columnIndex += 1
                Next

                data.Rows.Add(row)
            Next
        End If

        Return data
    End Function

    Public Shared Function ShrinkURL(strURL As String) As String
        Dim strRequest As String
        ' Asks a public URL-shortening service for a short link and returns the response body as
        ' it is. The URL is lower-cased before escaping, which changes case-sensitive paths and
        ' query values.
        strRequest = "http://tinyurl.com/api-create.php?url=" & Uri.EscapeDataString(strURL.ToLower)
        Dim objRequest As Net.HttpWebRequest
        objRequest = Net.WebRequest.Create(strRequest)
        objRequest.Method = "GET"
        Dim objResponse As Net.HttpWebResponse
        ' GetResponse throws on a network error or an error status, and the exception reaches the
        ' caller.
        objResponse = objRequest.GetResponse
        Dim sr As IO.StreamReader
        sr = New IO.StreamReader(objResponse.GetResponseStream)
        ShrinkURL = sr.ReadToEnd
        sr.Close()
        objResponse.Close()
        objRequest.Abort()
    End Function

    ''' <summary>
    ''' Sets the available stock of one variant at the store's first location through the Shopify
    ''' admin REST API. It fetches the locations, resolves the variant, reads its inventory item id,
    ''' and then posts the new level. Any exception, including one from a missing JSON member, is
    ''' logged and returned as False.
    ''' </summary>
    Public Shared Function UpdateProductQuantity(ByVal shopifyUrl As String, ByVal apiKey As String, ByVal apiPassword As String, ByVal productId As String, ByVal variantId As String, ByVal newQuantity As Integer) As Boolean
        Try

            ' Initialize RestClient
            Dim client As New RestClient($"https://{shopifyUrl}")

            ' Get location ID (assuming you have one location)
            Dim request As New RestRequest("/admin/api/2024-01/locations.json", Method.GET)
            request.AddHeader("Content-Type", "application/json")

            ' Set up basic authentication
            client.Authenticator = New Authenticators.HttpBasicAuthenticator(apiKey, apiPassword)

            ' Execute the request
            Dim response As RestResponse = client.Execute(request)

            ' Check if response is successful
            If Not response.IsSuccessful Then
                Console.WriteLine("Failed to get location ID: " & response.Content)
                Return False
            End If

            ' Parse response and get location ID
            Dim jsonResponse As JObject = JObject.Parse(response.Content)
            ' Only the first location returned is used. An empty list throws and is caught below.
            Dim locationId As String = jsonResponse("locations")(0)("id").ToString()

            ' With no variant ID, the product's first variant is the one whose quantity is set.
            If variantId = "" Then
                request = New RestRequest($"/admin/api/2024-01/products/{productId}/variants.json", Method.GET)
                response = client.Execute(request)
                variantId = JObject.Parse(response.Content)("variants")(0)("id").ToString()
            End If

            ' Get inventory item ID of the product variant
            request = New RestRequest($"/admin/api/2024-01/variants/{variantId}.json", Method.GET)
            response = client.Execute(request)
            If Not response.IsSuccessful Then
                Console.WriteLine("Failed to get inventory item ID: " & response.Content)
                Return False
            End If
            ' Stock levels are kept per inventory item and location, not per variant, which is why
            ' this extra lookup is needed.
            Dim inventoryItemId As String = JObject.Parse(response.Content)("variant")("inventory_item_id").ToString()

            ' Set inventory level for the product variant
            request = New RestRequest("/admin/api/2024-01/inventory_levels/set.json", Method.POST)
            request.AddHeader("Content-Type", "application/json")
            ' Set up basic authentication
            client.Authenticator = New Authenticators.HttpBasicAuthenticator(apiKey, apiPassword)

            ' Add JSON body
            Dim body = New With {.inventory_item_id = inventoryItemId, .location_id = locationId, .available = newQuantity}
            Dim jsonBody As String = JsonConvert.SerializeObject(body)
            request.AddJsonBody(jsonBody)

            ' Execute the request
            response = client.Execute(request)

            ' Check if response is successful
            If response.IsSuccessful Then
                Console.WriteLine("Product quantity updated successfully.")
                Return True
            Else
                Console.WriteLine("Failed to update product quantity. Response: " & response.Content)
                Return False
            End If
        Catch ex As Exception
            Console.WriteLine("An error occurred: " & ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Relative resource paths resolve under the versioned admin base URL, and the set call uses
    ''' PUT. An empty locations list or a missing inventory_item_id returns False. There is no Try
    ''' block, so network and parse exceptions reach the caller.
    ''' </summary>
    Public Shared Function UpdateVariantQuantity_OLD(ByVal shopifyUrl As String,
                                         ByVal apiKey As String,
                                         ByVal apiPassword As String,
                                         ByVal variantId As String,
                                         ByVal newQuantity As Integer) As Boolean
        ' Initialize RestClient
        Dim client As New RestClient($"https://{shopifyUrl}/admin/api/2023-10")
        ' Set up basic authentication
        client.Authenticator = New Authenticators.HttpBasicAuthenticator(apiKey, apiPassword)

        ' Get location ID (assuming you have one location)
        Dim request As New RestRequest("locations.json", Method.GET)
        request.AddHeader("Content-Type", "application/json")
        request.AddHeader("Accept", "application/json")

        ' Execute the request
        Dim response As RestResponse = client.Execute(request)

        ' Check if response is successful
        If Not response.IsSuccessful Then
            Console.WriteLine("Failed to get location ID: " & response.Content)
            Return False
        End If

        ' Parse response and print it
        Dim jsonResponse As JObject = JObject.Parse(response.Content)
        Dim locationsToken As JToken = jsonResponse("locations")

        ' Check if locationsToken is not null and has values
        Dim locationId As String = Nothing
        If locationsToken IsNot Nothing AndAlso locationsToken.HasValues Then
            locationId = locationsToken(0)("id").ToString()
            Console.WriteLine("Location ID: " & locationId)
        Else
            Console.WriteLine("No locations found.")
            Return False
        End If


        ' Get inventory item ID of the product variant
        request = New RestRequest($"variants/{variantId}.json", Method.GET)
        request.AddHeader("Content-Type", "application/json")
        request.AddHeader("Accept", "application/json")

        ' Execute the request
        response = client.Execute(request)

        ' Check if response is successful
        If Not response.IsSuccessful Then
            Console.WriteLine("Failed to get inventory item ID: " & response.Content)
            Return False
        End If

        ' Parse response and print it
        jsonResponse = JObject.Parse(response.Content)

        ' Access "inventory_item_id" using safe navigation operator
        Dim inventoryItemId As String = jsonResponse("variant")?("inventory_item_id")?.ToString()

        ' Check if inventoryItemId is not null or empty
        If String.IsNullOrEmpty(inventoryItemId) Then
            Console.WriteLine("inventory_item_id not found.")
            Return False
        End If

        Console.WriteLine("Inventory Item ID: " & inventoryItemId)

        ' Set inventory level for the product variant
        request = New RestRequest("inventory_levels/set.json", Method.PUT)
        request.AddHeader("Content-Type", "application/json")
        request.AddHeader("Accept", "application/json")

        Dim body = New With {.inventory_item_id = inventoryItemId, .location_id = locationId, .available = newQuantity}
        Dim Jsonbody = JsonConvert.SerializeObject(body)
        request.AddJsonBody(Jsonbody)

        ' Execute the request
        response = client.Execute(request)

        ' Check if response is successful
        If response.IsSuccessful Then
            Console.WriteLine("Product variant quantity updated successfully.")
            Return True
        Else
            Console.WriteLine("Failed to update product variant quantity. Response: " & response.Content)
            Return False
        End If

    End Function
    ''' <summary>
    ''' Same three-step flow as UpdateProductQuantity for a known variant, but each step builds its
    ''' own client whose base URL ends at that resource's folder. There is no Try block, so
    ''' exceptions reach the caller.
    ''' </summary>
    Public Shared Function UpdateVariantQuantity(ByVal shopifyUrl As String,
                                         ByVal apiKey As String,
                                         ByVal apiPassword As String,
                                         ByVal variantId As String,
                                         ByVal newQuantity As Integer) As Boolean
        ' Initialize RestClient
        Dim client As New RestClient($"https://{shopifyUrl}/admin/api/2024-01/")
        ' Set up basic authentication
        client.Authenticator = New Authenticators.HttpBasicAuthenticator(apiKey, apiPassword)

        ' Get location ID (assuming you have one location)
        Dim request As New RestRequest("locations.json", Method.GET)
        request.AddHeader("Content-Type", "application/json")

        ' Execute the request
        Dim response As RestResponse = client.Execute(request)

        ' Check if response is successful
        If Not response.IsSuccessful Then
            Console.WriteLine("Failed to get location ID: " & response.Content)
            Return False
        End If

        ' Parse response and print it
        Dim jsonResponse As JObject = JObject.Parse(response.Content)
        Dim locationsToken As JToken = jsonResponse("locations")

        ' Check if locationsToken is not null and has values
        Dim locationId As String
        If locationsToken IsNot Nothing AndAlso locationsToken.HasValues Then
            locationId = locationsToken(0)("id").ToString()
            Console.WriteLine("Location ID: " & locationId)
        Else
            Console.WriteLine("No locations found.")
            Return False
        End If

        ' Get inventory item ID of the product variant
        client = New RestClient($"https://{shopifyUrl}/admin/api/2024-01/variants/")
        client.Authenticator = New Authenticators.HttpBasicAuthenticator(apiKey, apiPassword)
        request = New RestRequest($"{variantId}.json", Method.GET)

        response = client.Execute(request)

        ' Check if response is successful
        If Not response.IsSuccessful Then Console.WriteLine("Failed to get inventory item ID: " & response.Content)

        ' Parse response and print it
        jsonResponse = JObject.Parse(response.Content)
        Dim inventoryItemId As String

        ' Access "variant" property
        Dim variantToken As JToken = jsonResponse("variant")
        If variantToken IsNot Nothing Then
            ' Access "inventory_item_id" property
            inventoryItemId = variantToken("inventory_item_id").ToString()
            Console.WriteLine("Inventory Item ID: " & inventoryItemId)
        Else
            Console.WriteLine("Variant not found.")
            Return False
        End If

        ' Set inventory level for the product variant
        client = New RestClient($"https://{shopifyUrl}/admin/api/2024-01/inventory_levels/")
        request = New RestRequest("set.json", Method.POST)
        request.AddHeader("Content-Type", "application/json")
        client.Authenticator = New Authenticators.HttpBasicAuthenticator(apiKey, apiPassword)
        ' Here RestSharp is handed the anonymous object itself to serialize.
        request.AddJsonBody(New With {.inventory_item_id = inventoryItemId, .location_id = locationId, .available = newQuantity})

        ' Execute the request
        response = client.Execute(request)

        ' Check if response is successful
        If response.IsSuccessful Then
            Console.WriteLine("Product variant quantity updated successfully.")
            Return True
        Else
            Console.WriteLine("Failed to update product variant quantity. Response: " & response.Content)
            Return False
        End If
    End Function
    ''' <summary>
    ''' Sends one PUT that sets a variant's price, with the fields wrapped in a "variant" object.
    ''' Returns True only on a success status, and False on failure or exception.
    ''' </summary>
    Public Shared Function UpdateVariantPrice(shopifyUrl As String,
                                          apiKey As String,
                                          apiPassword As String,
                                          variantId As String,
                                          newPrice As Decimal) As Boolean
        Try
            Dim client = New RestClient($"https://{shopifyUrl}/admin/api/2024-01/")
            client.Authenticator = New Authenticators.HttpBasicAuthenticator(apiKey, apiPassword)

            ' PUT request: /variants/{variant_id}.json
            Dim request = New RestRequest($"variants/{variantId}.json", Method.PUT)
            request.AddHeader("Content-Type", "application/json")

            ' The brackets let the reserved word Variant serve as a member name, so the JSON key
            ' is "variant".
            Dim updatePriceBody = New With {.[variant] = New With {.id = variantId, .price = newPrice}}
            request.AddJsonBody(updatePriceBody)

            Dim response As RestResponse = client.Execute(request)
            If response.IsSuccessful Then
                Console.WriteLine("✅ Variant price updated successfully.")
                Return True
            Else
                Console.WriteLine("❌ Failed to update variant price. Response: " & response.Content)
                Return False
            End If

        Catch ex As Exception
            Console.WriteLine("⚠️ Exception while updating variant price: " & ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Updates only the product's first variant: it reads the product, takes variants(0).id, and
    ''' delegates to UpdateVariantPrice. A product without variants throws inside the Try and
    ''' returns False.
    ''' </summary>
    Public Shared Function UpdateProductPrice(shopifyUrl As String, apiKey As String, apiPassword As String, productId As String, newPrice As Decimal) As Boolean
        Try
            Dim client As New RestClient($"https://{shopifyUrl}/admin/api/2024-01/")
            client.Authenticator = New Authenticators.HttpBasicAuthenticator(apiKey, apiPassword)

            ' Step 1: Get Product with Variants
            Dim getRequest As New RestRequest($"products/{productId}.json", Method.GET)
            Dim getResponse As RestResponse = client.Execute(getRequest)

            If Not getResponse.IsSuccessful Then
                Console.WriteLine("❌ Failed to fetch product. " & getResponse.Content)
                Return False
            End If

            ' Step 2: Parse Variant ID
            Dim jsonResponse As JObject = JObject.Parse(getResponse.Content)
            Dim variantId As String = jsonResponse("product")("variants")(0)("id").ToString()

            ' Step 3: Call UpdateVariantPrice with the correct variant ID
            Return UpdateVariantPrice(shopifyUrl, apiKey, apiPassword, variantId, newPrice)

        Catch ex As Exception
            Console.WriteLine("⚠️ Exception while updating product price: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sets every variant of a product to the same price with a single PUT on the product, instead
    ''' of one call per variant.
    ''' </summary>
    Public Shared Function UpdateProductAndAllVariantsPrice(shopifyUrl As String,
                                                    apiKey As String,
                                                    apiPassword As String,
                                                    productId As String,
                                                    newPrice As Decimal) As Boolean
        Try
            Dim client As New RestClient($"https://{shopifyUrl}/admin/api/2024-01/")
            client.Authenticator = New Authenticators.HttpBasicAuthenticator(apiKey, apiPassword)

            ' Step 1: Get product with its variants
            Dim getRequest As New RestRequest($"products/{productId}.json", Method.GET)
            Dim getResponse As RestResponse = client.Execute(getRequest)

            If Not getResponse.IsSuccessful Then
                Console.WriteLine("❌ Failed to fetch product: " & getResponse.Content)
                Return False
            End If

            Dim json = JObject.Parse(getResponse.Content)
            ' If "product" is missing, product is Nothing and the next line throws, which is
            ' caught and returned as False.
            Dim product = CType(json("product"), JObject)
            Dim variants = CType(product("variants"), JArray)

            If variants Is Nothing OrElse variants.Count = 0 Then
                Console.WriteLine("⚠️ No variants found for product " & productId)
                Return False
            End If

            ' Step 2: Prepare bulk update payload
            Dim priceString = newPrice.ToString("F2", System.Globalization.CultureInfo.InvariantCulture)
            Dim variantUpdates = New JArray()

            ' Variants without an id are skipped, so the count logged below includes only the
            ' variants that were sent.
            For Each v As JObject In variants
                Dim variantId = v("id")
                If variantId IsNot Nothing Then
                    Dim updateObj As New JObject()
                    updateObj.Add("id", variantId)
                    updateObj.Add("price", priceString)
                    variantUpdates.Add(updateObj)
                End If
            Next

            ' Step 3: Build the PUT request
            Dim updatePayload As New JObject
            updatePayload.Add("product", New JObject From {
                        {"id", productId},
                        {"variants", variantUpdates}
                    })

            Dim updateRequest As New RestRequest($"products/{productId}.json", Method.PUT)
            updateRequest.AddHeader("Content-Type", "application/json")
            ' The serialized payload is sent as the raw request body.
            updateRequest.AddParameter("application/json", updatePayload.ToString(), ParameterType.RequestBody)

            Dim updateResponse As RestResponse = client.Execute(updateRequest)

            If Not updateResponse.IsSuccessful Then
                Console.WriteLine("❌ Failed to update product/variants: " & updateResponse.Content)
                Return False
            End If

            Console.WriteLine($"✅ Product {productId} and {variantUpdates.Count} variants updated to {priceString}")
            Return True

        Catch ex As Exception
            Console.WriteLine("⚠️ Exception: " & ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads one variant's price with the integration URL and credentials held on Frm_Main. Any
    ''' failure returns -1: a non-200 status, a missing member or an exception. Callers treat -1 as
    ''' "no price".
    ''' </summary>
    Public Shared Function GetShopifyPrice_ByVariant(variantId As String) As Decimal
        Try
            Dim shopifyUrl As String = Frm_Main.Website_Integration_URL
            Dim apiKey As String = Frm_Main.Website_Integration_key
            Dim apiPassword As String = Frm_Main.Website_Integration_Secret

            Dim client = New RestClient($"https://{shopifyUrl}/admin/api/2021-04/variants/{variantId}.json")
            Dim request = New RestRequest(Method.GET)
            ' The Basic header is built by hand as the Base64 of "key:secret" in ASCII. Under
            ' ASCII encoding, any non-ASCII character becomes "?".
            Dim auth As String = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes($"{apiKey}:{apiPassword}"))
            request.AddHeader("Authorization", $"Basic {auth}")

            Dim response As RestResponse = client.Execute(request)

            ' Only status 200 counts as success; any other code, including other 2xx codes,
            ' returns -1.
            If response.StatusCode <> Net.HttpStatusCode.OK Then
                Debug.WriteLine("Error: " & response.StatusCode)
                Debug.WriteLine(response.Content)
                Return Decimal.MinusOne
            End If

            Dim json = Newtonsoft.Json.Linq.JObject.Parse(response.Content)
            Dim variantToken = json("variant")

            If variantToken Is Nothing Then
                Return Decimal.MinusOne
            End If

            Dim priceToken = variantToken("price")

            If priceToken Is Nothing Then

                Return Decimal.MinusOne
            End If

            ' Decimal.Parse uses the invariant culture, matching the dot-decimal prices returned.
            Dim price As Decimal = Decimal.Parse(priceToken.ToString(), System.Globalization.CultureInfo.InvariantCulture)

            Return price
        Catch ex As Exception
            Debug.WriteLine("Exception in GetShopifyPrice_ByVariant: " & ex.Message)
            Return Decimal.MinusOne
        End Try
    End Function
    ''' <summary>
    ''' Works like GetShopifyPrice_ByVariant but goes through the product. It returns the first
    ''' variant's price, or -1 on any failure or when the product has no variants.
    ''' </summary>
    Public Shared Function GetShopifyPrice_ByProduct(productId As String) As Decimal
        Try
            Dim shopifyUrl As String = Frm_Main.Website_Integration_URL
            Dim apiKey As String = Frm_Main.Website_Integration_key
            Dim apiPassword As String = Frm_Main.Website_Integration_Secret

            Dim client = New RestClient($"https://{shopifyUrl}/admin/api/2024-01/products/{productId}.json")
            Dim request = New RestRequest(Method.GET)
            Dim auth As String = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes($"{apiKey}:{apiPassword}"))
            request.AddHeader("Authorization", $"Basic {auth}")

            Dim response As RestResponse = client.Execute(request)

            If response.StatusCode <> Net.HttpStatusCode.OK Then
                Debug.WriteLine("❌ Error fetching product: " & response.StatusCode)
                Debug.WriteLine(response.Content)
                Return Decimal.MinusOne
            End If

            Dim json = Newtonsoft.Json.Linq.JObject.Parse(response.Content)
            Dim productToken = json("product")

            If productToken Is Nothing Then
                Return Decimal.MinusOne
            End If

            ' If "variants" is not an array, CType throws, and the Catch below turns that into -1.
            Dim variantsToken = CType(productToken("variants"), JArray)
            If variantsToken Is Nothing OrElse variantsToken.Count = 0 Then
                Return Decimal.MinusOne
            End If

            Dim priceToken = variantsToken(0)("price")
            If priceToken Is Nothing Then
                Return Decimal.MinusOne
            End If

            Dim price As Decimal = Decimal.Parse(priceToken.ToString(), System.Globalization.CultureInfo.InvariantCulture)
            Return price

        Catch ex As Exception
            Debug.WriteLine("⚠️ Exception in GetShopifyPrice_ByProduct: " & ex.Message)
            Return Decimal.MinusOne
        End Try
    End Function
End Class
