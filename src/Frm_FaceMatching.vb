' Compares a webcam snapshot with face records stored in the database and, on a strong enough
' match, passes the matched user to a login, attendance or approval form. On load it reads the
' non-deleted records for the chosen Reference into FaceListt, then lists cameras; picking a
' camera fills the resolution list, and starting plays the selected device. Capturing saves the
' current frame, Trigger_Match finds a face and builds its template, and findmatch scores that
' template against each stored record. The connection, command and adapter fields are shared by
' the load step and the match step, and each step opens and closes the connection itself.
Imports System.ComponentModel
Imports System.Configuration
Imports System.Data.SqlClient
Imports AForge.Video.DirectShow
Imports Luxand

Public Class Frm_FaceMatching

    Private videoDevices As AForge.Video.DirectShow.FilterInfoCollection
    Private videoCapabilities As AForge.Video.DirectShow.VideoCapabilities()
    Dim g As Graphics
    'Object instances
    Private videoDevice As AForge.Video.DirectShow.VideoCaptureDevice
    Public Receiver As String
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand

    Dim adp As SqlDataAdapter
    Private framesavedcurrent As String
    Public Event FrameSaved(ByVal capImage As Bitmap, ByVal imgPath As String)

    Dim MyPicturesFolder As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyPictures) + "\Temp_Pictures"
    ''' <summary>
    ''' Read in Load to choose which stored records are loaded, and read again in findmatch to
    ''' choose which form receives the matched user, so it must hold its value before the form
    ''' loads.
    ''' </summary>
    Public Reference As String
    '
    ' FaceListt[i] is a record of a face in the database.
    Private FaceListt As List(Of TTFaceRecord)


    ' Used to search for faces.
    Public Structure TTFaceRecord
        ''' <summary>
        ''' Holds exactly FSDK.TemplateSize bytes, either from the Template column or from
        ''' GetFaceTemplateInRegion; MatchFaces compares two of these.
        ''' </summary>
        Public Template As Byte()
        Public FacePosition As FSDK.TFacePosition
        ''' <summary>
        ''' Two points, the eye positions, taken from the Eye1/Eye2 columns or from
        ''' DetectEyesInRegion.
        ''' </summary>
        Public FacialFeatures As FSDK.TPoint()

        ''' <summary>
        ''' The R_ID column as text; findmatch uses it as the id when looking up the Users table.
        ''' </summary>
        Public MyID As String

        Public imagee As FSDK.CImage
        Public faceImage As FSDK.CImage
    End Structure

    ' Used to sort the FAR array in the descending order.
    Class floatReverseComparer
        Implements IComparer(Of Single)
        ''' <summary>
        ''' Swaps the arguments to reverse the order: Compare(0.2, 0.9) returns 0.9.CompareTo(0.2) =
        ''' 1, so 0.2 sorts after 0.9 and the highest similarity comes first.
        ''' </summary>
        Public Function Compare(ByVal x As Single, ByVal y As Single) As Integer Implements IComparer(Of Single).Compare
            Return y.CompareTo(x)
        End Function
    End Class

    Private Sub Frm_FaceMatching_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.TopMost = True
        con = New SqlConnection()
        ' Takes the first appSettings entry by position, so the order of entries in the config
        ' file decides which connection string is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        If (FSDK.ActivateLibrary("YOUR_FACESDK_LICENSE_KEY") <> FSDK.FSDKE_OK) Then
            MessageBox.Show("Please run the License Key Wizard (Start - Luxand - FaceSDK - License Key Wizard)", "Error activating FaceSDK")
            Me.Close()

        End If
        'This will look is there are any connected cameras
        EnumerateVideoDevices()
        FSDK.InitializeLibrary()
        FaceListt = New List(Of TTFaceRecord)()
        FaceListt.Clear()
        '
        Dim c_ref As String = ""
        ' All three recognised Reference values load the records stored under "Users"; any other
        ' value leaves c_ref empty, and no "Users" record is loaded.
        If (Reference = "Users") Or (Reference = "Attendance") Or (Reference = "Approval") Then c_ref = "Users"

        ' The reader below reads most columns by position, so this column order must not change: 0
        ' is R_ID, 1 to 3 the face centre and width, 5 to 8 the two eyes, 9 the template and 10
        ' and 11 the two images.
        sql = "SELECT R_ID, FacePositionXc, FacePositionYc, FacePositionW, FacePositionAngle, Eye1X, Eye1Y, Eye2X, Eye2Y, Template, Image, FaceImage,Reference FROM image_data Where Delete_Flag='0' and Reference=@Reference "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Reference", c_ref)

        con.Open()
        Dim read As SqlDataReader
        read = cmd.ExecuteReader()
        Dim f = read.FieldCount

        Dim i = 1

        ' The outer loop runs once per column, but the inner loop drains the reader on the first
        ' pass, so each row is added once and later passes add nothing.
        While (i <= f)

            While read.Read()
                ' Load all faces from the database.
                Dim faceRec As TTFaceRecord = New TTFaceRecord()

                faceRec.MyID = CType(read.GetInt32(0), String)
                faceRec.FacePosition = New FSDK.TFacePosition()
                faceRec.FacePosition.xc = read.GetInt32(1)
                faceRec.FacePosition.yc = read.GetInt32(2)
                faceRec.FacePosition.w = read.GetInt32(3)
                ' The angle is read by column name and converted with CDbl, unlike the integer
                ' columns beside it.
                faceRec.FacePosition.angle = CDbl(read("FacePositionAngle"))

                faceRec.FacialFeatures = New FSDK.TPoint(1) {}
                faceRec.FacialFeatures(0) = New FSDK.TPoint()
                faceRec.FacialFeatures(0).x = read.GetInt32(5)
                faceRec.FacialFeatures(0).y = read.GetInt32(6)
                faceRec.FacialFeatures(1) = New FSDK.TPoint()
                faceRec.FacialFeatures(1).x = read.GetInt32(7)
                faceRec.FacialFeatures(1).y = read.GetInt32(8)

                ' The buffer is sized to the library's template length and GetBytes copies that
                ' many bytes from column 9 into it.
                faceRec.Template = New Byte(FSDK.TemplateSize - 1) {}
                read.GetBytes(9, 0, faceRec.Template, 0, FSDK.TemplateSize)

                ' To show the face images in the Match Screen, we need to convert them from
                ' .NET Bitmaps to TImageHandle objects. TImageHandle is used as Template matchings
                ' and FaceDetection Parameter.

                Dim bmp As Image = Image.FromStream(New IO.MemoryStream(CType(read.GetValue(10), Byte())))
                ' Columns 10 and 11 hold the full image and the cropped face as encoded image
                ' bytes, decoded here through a memory stream.
                Dim bmp2 As Image = Image.FromStream(New IO.MemoryStream(CType(read.GetValue(11), Byte())))
                faceRec.imagee = New FSDK.CImage(bmp)
                faceRec.faceImage = New FSDK.CImage(bmp2)
                FaceListt.Add(faceRec)
                ' The bitmaps are disposed only after the CImage objects have been built from
                ' them.
                bmp.Dispose()
                bmp2.Dispose()

            End While

            i = i + 1
        End While

        con.Close()
        cmd.Dispose()
        read.Dispose()

        ' When a default camera name is set, it is put in the camera box and playback starts
        ' without a click.
        If Frm_LOGO.Default_Camera <> "" Then
            CB_Camera.Text = Frm_LOGO.Default_Camera
            B_Start_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub EnumerateVideoDevices()


        ' Lists the DirectShow video input devices; the combo box indexes follow the order of this
        ' collection, which the selection handler relies on.
        videoDevices = New AForge.Video.DirectShow.FilterInfoCollection(AForge.Video.DirectShow.FilterCategory.VideoInputDevice)

        If videoDevices.Count <> 0 Then
            ' Add all connected camera devices to combobox, note that you can also remove devices from the list which you don't want to use.
            For Each Device As AForge.Video.DirectShow.FilterInfo In videoDevices
                CB_Camera.Items.Add(Device.Name)
            Next
        Else
            CB_Camera.Items.Add("No DirectShow devices found")
        End If

        ' Selecting index 0 raises SelectedIndexChanged, which creates the capture device and
        ' fills the resolution list; with no devices the placeholder item is selected and the
        ' handler skips device creation.
        CB_Camera.SelectedIndex = 0 'At begining select first availabe camera

    End Sub

    Private Sub EnumerateVideoModes(ByVal device As AForge.Video.DirectShow.VideoCaptureDevice)



        Cursor = Cursors.WaitCursor

        ComboBoxModes.Items.Clear()
        Try
            ' Reads from the videoDevice field, which the caller has just set to the same device
            ' passed in.
            videoCapabilities = videoDevice.VideoCapabilities
            For Each capabilty As AForge.Video.DirectShow.VideoCapabilities In videoCapabilities
                ' Several capabilities can share one frame size, so each size is added once.
                If Not ComboBoxModes.Items.Contains(capabilty.FrameSize) Then
                    ComboBoxModes.Items.Add(capabilty.FrameSize)
                End If
            Next

            ' With no capabilities a text item is added so that selecting index 0 still finds an
            ' item; CameraStart then skips setting the frame size.
            If videoCapabilities.Length = 0 Then
                ComboBoxModes.Items.Add("Not supported")
            End If
            ComboBoxModes.SelectedIndex = 0
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub ComboBoxSources_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Camera.SelectedIndexChanged

        If videoDevices.Count <> 0 Then
            ' Relies on the combo box index matching the position in videoDevices, as filled by
            ' EnumerateVideoDevices.
            videoDevice = New AForge.Video.DirectShow.VideoCaptureDevice(videoDevices(CB_Camera.SelectedIndex).MonikerString)
            EnumerateVideoModes(videoDevice)
        End If

    End Sub

    Private Sub B_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Start.Click
        ' Stopping first means a restart after changing camera or resolution leaves nothing from
        ' the previous source playing.
        CameraStop()
        CameraStart()

    End Sub

    Private Sub B_Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Stop.Click

        CameraStop()

    End Sub

    Private Sub CameraStart()
        If videoDevice IsNot Nothing Then

            ' The selected item is cast to a Size only when capabilities exist, so the "Not
            ' supported" text item is never cast.
            If (videoCapabilities IsNot Nothing) AndAlso (videoCapabilities.Length <> 0) Then
                ' Set the video capture resolution, if any are available.
                videoDevice.DesiredFrameSize = CType(ComboBoxModes.SelectedItem, System.Drawing.Size)

            End If

            Me.VideoSourcePlayer1.VideoSource = videoDevice
            Me.VideoSourcePlayer1.Start()
        End If
    End Sub


    Private Sub CameraStop()
        If VideoSourcePlayer1.VideoSource IsNot Nothing Then

            ' Signals the player, waits for it to stop, and only then detaches the source.
            Me.VideoSourcePlayer1.SignalToStop()
            Me.VideoSourcePlayer1.WaitForStop()
            Me.VideoSourcePlayer1.VideoSource = Nothing
        End If

    End Sub
    Private Sub Frm_FaceMatching_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Stops the camera so the device is released when the form closes.
        CameraStop()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_Capture.Click
        Try

            ' The name uses the hour without padding, so files from different hours can differ in
            ' length.
            Dim capImageFileName As String = Now.ToString("yyyyMMddHmmss")
            Dim Dir As String = "C:\Backoffice\Gallery\Capture\"

            If Not IO.Directory.Exists(Dir) Then
                IO.Directory.CreateDirectory(Dir)
            End If

            Dim capImagePath As String = Dir & capImageFileName & ".jpg"

            ' When the player is not running no frame is written, and the load below needs a file
            ' already at that path.
            If Me.VideoSourcePlayer1.IsRunning = True Then

                Me.VideoSourcePlayer1.GetCurrentVideoFrame().Save(capImagePath, System.Drawing.Imaging.ImageFormat.Jpeg)

            End If


            ' Any exception in this handler, such as a missing file, ends it silently without a
            ' match attempt.
            Me.PB_Gallery1.BackgroundImage = Image.FromFile(capImagePath)
            Me.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom


            Trigger_Match()

        Catch

        End Try

    End Sub
    Sub Trigger_Match()

        ' Extract the face feature

        FSDK.SetFaceDetectionParameters(False, True, 384)
        FSDK.SetFaceDetectionThreshold(3)


        Dim Searchface As TTFaceRecord
        Searchface = New TTFaceRecord()

        Searchface.MyID = ""
        Searchface.FacePosition = New FSDK.TFacePosition()

        Searchface.FacialFeatures = New FSDK.TPoint(1) {}

        Searchface.Template = New Byte(FSDK.TemplateSize - 1) {}


        Searchface.imagee = New FSDK.CImage(Me.PB_Gallery1.BackgroundImage)


        Searchface.FacePosition = Searchface.imagee.DetectFace()

        ' A width of zero means no face was detected, so matching is skipped.
        If (Searchface.FacePosition.w = 0) Then

            Exit Sub
        End If

        ' Crops a square of side w centred on the face: with xc 200, yc 150 and w 100 the corners
        ' are (150, 100) and (250, 200).
        Searchface.faceImage = Searchface.imagee.CopyRect(
            CInt((Searchface.FacePosition.xc - (Searchface.FacePosition.w * 0.5))),
            CInt((Searchface.FacePosition.yc - (Searchface.FacePosition.w * 0.5))),
        CInt((Searchface.FacePosition.xc + (Searchface.FacePosition.w * 0.5))),
        CInt((Searchface.FacePosition.yc + (Searchface.FacePosition.w * 0.5))))

        Try
            ' Eye or template errors are shown to the user, but the method still goes on to
            ' display the face and run the match.
            Searchface.FacialFeatures = Searchface.imagee.DetectEyesInRegion(Searchface.FacePosition)

        Catch exc As Exception
            MessageBox.Show(exc.Message, "Error detecting eyes.")

        End Try

        ' Get the face's template. This will be used to compare faces.
        Try
            Searchface.Template = Searchface.imagee.GetFaceTemplateInRegion(Searchface.FacePosition)
        Catch exc As Exception

            MessageBox.Show(exc.Message, "Error retrieving face template.")

        End Try

        ' The cropped face stays in PB_Face so the attendance branch of findmatch can copy it to
        ' another form.
        Me.PB_Face.Image = Searchface.faceImage.ToCLRImage()
        Me.PB_Face.BackgroundImageLayout = ImageLayout.Zoom

        findmatch(Searchface)


    End Sub
    Sub findmatch(SearchFace As TTFaceRecord)


        Dim Image As Image = SearchFace.imagee.ToCLRImage()

        ImageList1.Images.Clear()

        ' Match face against all stored faces, keep only the faces that match better than the threshold at FAR

        Dim far As Single = 0
        ' far receives the library's similarity threshold; a stored face counts as a match only at
        ' or above it.
        FSDK.GetMatchingThresholdAtFAR(1, far)

        Dim matchedCnt As Integer = 0 '' found matches count
        ' The score and index arrays are sized to the number of stored faces, which is the most
        ' matches there can be, and matchedCnt counts how many entries are filled.
        Dim faceCnt As Integer = FaceListt.Count
        '
        Dim faceMatchesFar(faceCnt - 1) As Single, faceIndex(faceCnt - 1) As Integer

        ' Perform all matches
        For j As Integer = 0 To FaceListt.Count - 1

            If j = FaceListt.Count Then
                Exit For
            End If

            Dim similarity As Single = 0.0F
            Dim faceRec As TTFaceRecord = FaceListt(j)
            ' Stored matches are packed at the front of the arrays so that they stay paired:
            ' faceMatchesFar(k) is the score of FaceListt(faceIndex(k)).
            FSDK.MatchFaces(SearchFace.Template, faceRec.Template, similarity)
            ' set the matching result FAR
            If similarity >= far Then

                '
                faceMatchesFar(matchedCnt) = similarity
                faceIndex(matchedCnt) = j

                matchedCnt = matchedCnt + 1
            End If

        Next

        If matchedCnt = 0 Then
            MessageBox.Show("No matches found. You can try to increase the FAR parameter in the Options dialog box.", "No matches")
        Else
            ' Sort matches by similarity lvl
            Dim comparer As floatReverseComparer
            comparer = New floatReverseComparer()
            ' Sorts only the first matchedCnt scores, highest first, and reorders faceIndex in
            ' step so each index stays with its score.
            Array.Sort(faceMatchesFar, faceIndex, 0, matchedCnt, comparer)

            For j As Integer = 0 To matchedCnt - 1

                ' Each matched face's stored full image is added to ImageList1 in score order; a
                ' face whose image cannot be converted is skipped.
                Dim matchedFace As TTFaceRecord = FaceListt(faceIndex(j))

                Dim image1 As Image
                Try
                    image1 = matchedFace.imagee.ToCLRImage()
                Catch
                    ' Ignore the error.
                    Continue For

                End Try

                ImageList1.Images.Add(image1)

            Next

        End If
        ' Makes the form visible before the best match is acted on.
        Me.Show()

        ' The best score is taken as a fraction and scaled by 100: a similarity of 0.73 gives 73,
        ' above 50, so the user is accepted; exactly 50 matches neither branch and nothing
        ' happens.
        Try
            'Considered match if FAR >50%
            If faceMatchesFar(0) * 100 > 50 Then
                '

                Me.PB_DB_IMAGE_DATA.BackgroundImage = ImageList1.Images.Item(0)
                Me.Label1.Text = FaceListt(faceIndex(0)).MyID

                Me.GroupBox4.Text = "Best Match - " & faceMatchesFar(0) * 100 & "%"
                Me.PB_DB_IMAGE_DATA.BackgroundImageLayout = ImageLayout.Zoom


                ' Each branch looks up the Users row whose id is the best match's MyID and reads
                ' row 0 of the result.
                If Reference = "Users" Then
                    sql = "Select Image_DB,User_Name,Password
                from Users where id= @id "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@id", FaceListt(faceIndex(0)).MyID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    con.Close()

                    Dim USER = dt.Rows(0).Item("User_Name").ToString
                    USER = Security1.decryptString(dt.Rows(0).Item("Password").ToString)

                    Frm_Login.T_USER.Text = dt.Rows(0).Item("User_Name").ToString
                    Frm_Login.t_password.Text = Security1.decryptString(dt.Rows(0).Item("Password").ToString)
                    ' Fills the login form's user and password fields, with the stored password
                    ' passed through Security1.decryptString, and then runs its OK button handler.
                    Frm_Login.B_OK_Click(Nothing, Nothing)

                ElseIf Reference = "Attendance" Then
                    sql = "Select ID,Image_DB,User_Name
                from Users where id= @id "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@id", FaceListt(faceIndex(0)).MyID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    con.Close()

                    ' Columns are read by position in this branch: 0 is ID and 2 is User_Name,
                    ' matching its SELECT list.
                    Frm_Operations_Attendance_Log.U_ID = dt.Rows(0).ItemArray.GetValue(0).ToString.Trim
                    Frm_Operations_Attendance_Log.L_Welcome.Text = "Welcome ".ToUpper & dt.Rows(0).ItemArray.GetValue(2).ToString.Trim
                    Frm_Operations_Attendance_Log.L_Welcome.Visible = True
                    Try
                        ' If the stored picture cannot be read as an image, the attendance form's
                        ' picture is cleared.
                        Dim ms As New System.IO.MemoryStream(CType(dt.Rows(0)("Image_DB"), Byte()))
                        Frm_Operations_Attendance_Log.PB_Gallery1.BackgroundImage = System.Drawing.Image.FromStream(ms)

                        ms.Dispose()
                    Catch
                        Frm_Operations_Attendance_Log.PB_Gallery1.BackgroundImage = Nothing
                    End Try
                    ' Shows the face cut from the snapshot next to the stored picture on the
                    ' attendance form.
                    Frm_Operations_Attendance_Log.PB_My_Face.BackgroundImage = Me.PB_Face.Image
                    Frm_Operations_Attendance_Log.PB_My_Face.BackgroundImageLayout = ImageLayout.Zoom
                    '

                    Call Frm_Operations_Attendance_Log.Load_Status()


                ElseIf Reference = "Approval" Then
                    sql = "Select Image_DB,User_Name,Password
                from Users where id= @id "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@id", FaceListt(faceIndex(0)).MyID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    con.Close()
                    Frm_POPUP_ADMIN_APPROVAL.T_USER.Text = dt.Rows(0).Item("User_Name").ToString
                    Frm_POPUP_ADMIN_APPROVAL.t_password.Text = Security1.decryptString(dt.Rows(0).Item("Password").ToString)
                    ' Same hand-off as the login branch, but to the approval pop-up form.
                    Frm_POPUP_ADMIN_APPROVAL.B_OK_Click(Nothing, Nothing)

                End If
                ' Closes this form after any accepted match, whichever form received the user.
                Me.Close()
                '
            ElseIf faceMatchesFar(0) * 100 < 50 Then
                ' Clears the stored-image box and shows the score that fell short.
                Me.PB_DB_IMAGE_DATA.Image = Nothing

                Me.Label1.Text = "No match!"
                Me.GroupBox4.Text = "No Match - " & faceMatchesFar(0) * 100 & "%"

                ' Only SqlException is caught around this block; other exceptions leave the
                ' method.
                Call Cls_Other_Functions.LocalizedMsgBox("No Match")

            End If

        Catch exc As SqlException

        End Try


    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub GroupBox4_Enter(sender As Object, e As EventArgs) Handles GroupBox4.Enter

    End Sub


End Class
