' A camera capture window that lists the DirectShow video input devices and the frame sizes of the
' chosen one, then plays the live feed in VideoSourcePlayer1. Each frame can get a text overlay
' drawn into it. When Button1 is clicked, the current frame is saved as a timestamped JPEG under a
' fixed folder. The Receiver string, set before the window is shown, decides which other form gets
' the saved image and its path. Closing the window by any route goes through FormClosing, which
' stops the capture.
Imports System.IO
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports AForge.Imaging
Imports System.Drawing.Imaging

Public Class Frm_Capture_Image

    ''' <summary>
    ''' Filled in the same order as ComboBoxSources, so a combo box index is also an index into this
    ''' collection, but only when Count is not zero.
    ''' </summary>
    Private videoDevices As FilterInfoCollection
    ''' <summary>
    ''' Capabilities of the device last passed through EnumerateVideoModes; CameraStart checks
    ''' whether it is empty to tell whether ComboBoxModes holds Size items or only the placeholder
    ''' string.
    ''' </summary>
    Private videoCapabilities As VideoCapabilities()
    ''' <summary>
    ''' Graphics shared by the NewFrame handler; it is created and disposed again for each frame
    ''' that gets an overlay.
    ''' </summary>
    Dim g As System.Drawing.Graphics
    ''' <summary>
    ''' Rebuilt every time the source selection changes; CameraStart hands this exact instance to
    ''' the player.
    ''' </summary>
    Private videoDevice As VideoCaptureDevice
    ''' <summary>
    ''' Compared with fixed strings in Button1_Click; a value that matches none of them saves the
    ''' file but hands it to no form and leaves this window open.
    ''' </summary>
    Public Receiver As String
    ''' <summary>
    ''' Lists the device names in the combo box so that each item's index matches videoDevices.
    ''' </summary>
    Private Sub EnumerateVideoDevices()
        videoDevices = New FilterInfoCollection(FilterCategory.VideoInputDevice)

        If videoDevices.Count <> 0 Then
            ' Add found devices into the combo box.
            For Each filterInfo As FilterInfo In videoDevices
                ComboBoxSources.Items.Add(filterInfo.Name)
            Next
        Else
            ' With no devices the list gets only this placeholder, and the Count check in
            ' SelectedIndexChanged keeps it from being used as an index.
            ComboBoxSources.Items.Add("No DirectShow devices found")
        End If

        ' Setting the index raises SelectedIndexChanged, which builds videoDevice and fills the
        ' modes list, so a device is ready before the form load goes on.
        ComboBoxSources.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Fills ComboBoxModes with the distinct frame sizes of the current device. The sizes are read
    ''' from the videoDevice field, which the only caller sets just before the call, not from the
    ''' parameter.
    ''' </summary>
    Private Sub EnumerateVideoModes(device As VideoCaptureDevice)
        Me.Cursor = Cursors.WaitCursor
        ComboBoxModes.Items.Clear()

        Try
            ' Reading VideoCapabilities queries the device, which can take a while; that is why
            ' the wait cursor is shown and then reset in Finally even if this throws.
            videoCapabilities = videoDevice.VideoCapabilities

            ' Add resolutions to the list
            For Each capabilty As VideoCapabilities In videoCapabilities
                ' A size offered at several frame rates is listed only once; for example, 640x480
                ' at 30 and at 15 frames per second gives a single 640x480 entry.
                If Not ComboBoxModes.Items.Contains(capabilty.FrameSize) Then
                    ComboBoxModes.Items.Add(capabilty.FrameSize)
                End If
            Next

            If videoCapabilities.Length = 0 Then
                ' A string rather than a Size; CameraStart skips the cast when the capabilities
                ' array is empty, so this item is never converted to a Size.
                ComboBoxModes.Items.Add("Not supported")
            End If

            ' Always valid here, because either at least one size or the placeholder has been
            ' added.
            ComboBoxModes.SelectedIndex = 0
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub frmCamera_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Changes The Form Orientation to fit the Main Screens-----------------------------------------------------------
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ' The language and layout are applied before the devices are listed, so the combo boxes
        ' are filled on the final layout.
        ControlCustomizer.LayoutConfigFromMain(Me)
        '---------------------------------------------------------------------------------------------------------------
        EnumerateVideoDevices()

        ' A configured default camera is selected by name and started at once; when the name
        ' matches a listed device, setting Text selects that entry and rebuilds videoDevice before
        ' B_Start_Click runs.
        If Not Frm_LOGO.Default_Camera = "" Then

            ComboBoxSources.Text = Frm_LOGO.Default_Camera
            B_Start_Click(Nothing, Nothing)
        End If

    End Sub

    Private Sub ComboBoxSources_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSources.SelectedIndexChanged
        ' Guards against the placeholder entry, whose index 0 has no device behind it.
        If videoDevices.Count <> 0 Then
            ' Set video input device
            videoDevice = New VideoCaptureDevice(videoDevices(ComboBoxSources.SelectedIndex).MonikerString)

            ' Show available resolutions for the selected device
            EnumerateVideoModes(videoDevice)
        End If
    End Sub

    Private Sub B_Start_Click(sender As Object, e As EventArgs) Handles B_Start.Click
        CameraStart()
    End Sub

    Private Sub ButtonStop_Click(sender As Object, e As EventArgs) Handles ButtonStop.Click
        CameraStop()
    End Sub

    ''' <summary>
    ''' Does nothing until a device has been chosen. Any selected frame size is applied before the
    ''' source is attached, because the desired size is read when capture starts.
    ''' </summary>
    Private Sub CameraStart()
        If videoDevice IsNot Nothing Then

            ' set desired resolution
            If ((videoCapabilities IsNot Nothing) AndAlso (videoCapabilities.Length <> 0)) Then
                ' The cast relies on the modes list holding Size objects, which is true whenever
                ' capabilities were found.
                videoDevice.DesiredFrameSize = CType(ComboBoxModes.SelectedItem, System.Drawing.Size)
            End If
            VideoSourcePlayer1.VideoSource = videoDevice
            VideoSourcePlayer1.Start()

        End If
    End Sub

    ''' <summary>
    ''' Stops playback and waits for it to end before the source is detached, so no frame is
    ''' delivered after this returns. It is safe to call when nothing is playing, because of the
    ''' null check.
    ''' </summary>
    Private Sub CameraStop()
        If VideoSourcePlayer1.VideoSource IsNot Nothing Then
            VideoSourcePlayer1.SignalToStop()
            ' Blocks the calling UI thread until the capture has ended.
            VideoSourcePlayer1.WaitForStop()
            VideoSourcePlayer1.VideoSource = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Runs once for each frame the player receives, before the frame is shown. The text is drawn
    ''' into the frame bitmap itself, so the overlay is part of the frame.
    ''' </summary>
    Private Sub VideoSourcePlayer1_NewFrame(sender As Object, ByRef image As Bitmap) Handles VideoSourcePlayer1.NewFrame
        Try
            ' An empty size box turns the overlay off. A size that cannot be converted to Single
            ' throws on the next lines, and the Catch drops the overlay for that frame.
            If Not T_TEXT_SIZE.Text = "" Then
                g = System.Drawing.Graphics.FromImage(image)
                Using overlayFont As New Font("Arial", CType(T_TEXT_SIZE.Text, Single))
                    ' Black text is clipped to a 200 by 50 pixel box that starts 10 pixels in from
                    ' the top-left corner, so longer text is cut off.
                    g.DrawString(T_TEXT_ON_SCREEN.Text, overlayFont, System.Drawing.Brushes.Black, New Rectangle(10, 10, 200, 50))
                End Using
                g.Dispose()
            End If
        Catch
            g.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current frame, then hands the file to the form named by Receiver and closes this
    ''' window. Any exception along the way is shown as a message, and the window stays open.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' Hour uses "H" with no padding, so the length of the name varies: 9:05:07 gives
            ' ...90507, while 19:05:07 gives ...190507. Two captures in the same second get the
            ' same name, and the second save overwrites the first.
            Dim Date_Time_Value As String = Now.ToString("yyyyMMddHmmss")
            Dim Target_Directory As String = "C:\Backoffice\Gallery\Capture\"
            If Not System.IO.Directory.Exists(Target_Directory) Then
                System.IO.Directory.CreateDirectory(Target_Directory)
            End If
            ' Despite its name, this holds the full file path. The file on disk ends in ".jpg",
            ' while the File_Name values handed out below end in ".Jpeg".
            Dim Directory As String = Target_Directory & Date_Time_Value & ".jpg"
            ' When the player is not running no file is written, so the FromFile call in the
            ' matching branch throws, the Catch shows its message, and the window stays open with
            ' nothing handed over.
            If VideoSourcePlayer1.IsRunning = True Then
                Using frame As Bitmap = VideoSourcePlayer1.GetCurrentVideoFrame()
                    ' Using disposes the frame copy right after the save; the receiving forms
                    ' reload the picture from disk instead of sharing this bitmap.
                    frame.Save(Directory, ImageFormat.Jpeg)
                End Using
            End If
            ' Every branch loads the saved file into a picture control of the target form, stores
            ' the path and name in that form's fields, and closes this window, which in turn stops
            ' the camera.
            If Receiver = "Production Order New" Then
                Frm_Operations_Production_Order.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Production_Order.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_Production_Order.Directory = Directory
                Frm_Operations_Production_Order.File_Name = Date_Time_Value & ".Jpeg"
                Me.Close()

            ElseIf Receiver = "User" Then
                Frm_New_User.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_New_User.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_New_User.Directory = Directory
                Frm_New_User.File_Name = Date_Time_Value & ".Jpeg"
                ' Only this receiver is told to persist the image straight away; the others only
                ' have their fields set.
                Frm_New_User.Save_Image_Data()
                Me.Close()
            ElseIf Receiver = "Search Image" Then
                Frm_Operations_Search_By_Image.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Search_By_Image.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_Search_By_Image.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Search_By_Image.uploadedImagePath = Directory
                Me.Close()
            ElseIf Receiver = "Production Dashboard" Then
                Frm_Operations_Production_Dashboard.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Production_Dashboard.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_Production_Dashboard.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                ' This receiver and Employee Work Logging get the full path in File_Name rather
                ' than the timestamp name.
                Frm_Operations_Production_Dashboard.File_Name = Directory
                Me.Close()
            ElseIf Receiver = "Search Image Catalog" Then
                Frm_Reports_Inventory_Catalog.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Reports_Inventory_Catalog.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Reports_Inventory_Catalog.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Reports_Inventory_Catalog.uploadedImagePath = Directory
                Me.Close()
            ElseIf Receiver = "Employee Work Logging" Then
                Frm_Operations_Employee_Work_Logging.PB_Image.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Employee_Work_Logging.PB_Image.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_Employee_Work_Logging.PB_Image.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Employee_Work_Logging.File_Name = Directory
                Me.Close()
            ElseIf Receiver = "Repair Order" Then
                Frm_Operations_Repair_Order.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Repair_Order.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_Repair_Order.Directory = Directory
                Frm_Operations_Repair_Order.File_Name = Date_Time_Value & ".Jpeg"
                Me.Close()
            ElseIf Receiver = "Online Order" Then
                Frm_Operations_Online_Order.PB_Image.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Online_Order.PB_Image.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_Online_Order.Directory = Directory
                Frm_Operations_Online_Order.File_Name = Date_Time_Value & ".Jpeg"
                Me.Close()
            ElseIf Receiver = "Repair Image2" Then
                Frm_Main.PB_Image2.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Main.PB_Image2.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Main.Directory = Directory
                Frm_Main.File_Name = Date_Time_Value & ".Jpeg"
                Me.Close()
            ElseIf Receiver = "Remodel Order" Then
                Frm_Operations_Remodel.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Remodel.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_Remodel.Directory = Directory
                Frm_Operations_Remodel.File_Name = Date_Time_Value & ".Jpeg"
                Me.Close()
            ElseIf Receiver = "Orders" Then
                Frm_Operations_Orders.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Orders.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_Orders.Directory = Directory
                Frm_Operations_Orders.File_Name = Date_Time_Value & ".Jpeg"
                Me.Close()
            ElseIf Receiver = "Polish Order" Then
                Frm_Operations_Polish_New.PB_Image.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Polish_New.PB_Image.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_Polish_New.Directory = Directory
                Frm_Operations_Polish_New.File_Name = Date_Time_Value & ".Jpeg"
                Me.Close()
            ElseIf Receiver = "Polish Order Status" Then
                ' Unlike the other branches, this one sets Image and stretches it instead of
                ' setting a zoomed BackgroundImage.
                Frm_Pending_Orders.PB_Image.Image = AForge.Imaging.Image.FromFile(Directory)
                Frm_Pending_Orders.PB_Image.SizeMode = PictureBoxSizeMode.StretchImage
                Frm_Pending_Orders.Directory = Directory
                Frm_Pending_Orders.File_Name = Date_Time_Value & ".Jpeg"
                Me.Close()
            ElseIf Receiver = "Appraisal Form" Then
                Frm_Operations_Appraisal.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Appraisal.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_Appraisal.Directory = Directory
                Frm_Operations_Appraisal.File_Name = Date_Time_Value & ".Jpeg"
                Me.Close()
            ElseIf Receiver = "Manufacturing Order" Then
                Frm_Operations_Manufacturing.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Manufacturing.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_Manufacturing.Directory = Directory
                Frm_Operations_Manufacturing.File_Name = Date_Time_Value & ".Jpeg"
                Me.Close()
            ElseIf Receiver = "Gems PO" Then
                Frm_Operations_PO_Gems.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_PO_Gems.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_PO_Gems.Directory = Directory
                Frm_Operations_PO_Gems.File_Name = Date_Time_Value & ".Jpeg"
                ' Forms with cropping get a separate bitmap copy as their original, and their crop
                ' rectangle and crop mode are reset so an earlier selection does not apply to the
                ' new picture.
                Frm_Operations_PO_Gems.originalImage = LoadBitmapCopy(Directory)
                Frm_Operations_PO_Gems.cropRect = Rectangle.Empty
                Frm_Operations_PO_Gems.isCropMode = False
                Frm_Operations_PO_Gems.PB_Gallery1.Refresh()
                Me.Close()
            ElseIf Receiver = "Obvezo PO" Then
                Frm_Operations_Diamonds_Sales_Simple_Form.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Diamonds_Sales_Simple_Form.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_Diamonds_Sales_Simple_Form.Directory = Directory
                Frm_Operations_Diamonds_Sales_Simple_Form.File_Name = Date_Time_Value & ".Jpeg"
                Me.Close()
            ElseIf Receiver = "Gems Maintenance" Then
                Frm_Operations_Inventory_Maintenance_Gems.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Inventory_Maintenance_Gems.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_Inventory_Maintenance_Gems.Directory = Directory
                Frm_Operations_Inventory_Maintenance_Gems.File_Name = Date_Time_Value & ".Jpeg"
                Frm_Operations_Inventory_Maintenance_Gems.originalImage = LoadBitmapCopy(Directory)
                Frm_Operations_Inventory_Maintenance_Gems.cropRect = Rectangle.Empty
                Frm_Operations_Inventory_Maintenance_Gems.isCropMode = False
                Frm_Operations_Inventory_Maintenance_Gems.PB_Gallery1.Refresh()
                Me.Close()
            ElseIf Receiver = "Gold PO" Then
                Frm_Operations_Gold_Silver_PO.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Gold_Silver_PO.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_Gold_Silver_PO.Directory = Directory
                Frm_Operations_Gold_Silver_PO.File_Name = Date_Time_Value & ".Jpeg"
                Frm_Operations_Gold_Silver_PO.originalImage = LoadBitmapCopy(Directory)
                Frm_Operations_Gold_Silver_PO.cropRect = Rectangle.Empty
                Frm_Operations_Gold_Silver_PO.isCropMode = False
                Frm_Operations_Gold_Silver_PO.PB_Gallery1.Refresh()
                Me.Close()
            ElseIf Receiver = "D PO" Then
                Frm_Operations_PO_Diamond_Item.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_PO_Diamond_Item.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_PO_Diamond_Item.Directory = Directory
                Frm_Operations_PO_Diamond_Item.File_Name = Date_Time_Value & ".Jpeg"
                Frm_Operations_PO_Diamond_Item.originalImage = LoadBitmapCopy(Directory)
                Frm_Operations_PO_Diamond_Item.cropRect = Rectangle.Empty
                Frm_Operations_PO_Diamond_Item.isCropMode = False
                Frm_Operations_PO_Diamond_Item.PB_Gallery1.Refresh()
                Me.Close()
            ElseIf Receiver = "D PO2" Then
                ' Fills the second gallery and File_Name2, but writes the same Directory field as
                ' "D PO", resets the same crop state, and leaves originalImage as it was.
                Frm_Operations_PO_Diamond_Item.PB_Gallery2.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_PO_Diamond_Item.PB_Gallery2.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_PO_Diamond_Item.Directory = Directory
                Frm_Operations_PO_Diamond_Item.File_Name2 = Date_Time_Value & ".Jpeg"
                Frm_Operations_PO_Diamond_Item.cropRect = Rectangle.Empty
                Frm_Operations_PO_Diamond_Item.isCropMode = False
                Frm_Operations_PO_Diamond_Item.PB_Gallery2.Refresh()
                Me.Close()
            ElseIf Receiver = "Gold Buy" Then
                Frm_Operations_Buy_Gold.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Buy_Gold.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_Buy_Gold.Directory = Directory
                Frm_Operations_Buy_Gold.File_Name = Date_Time_Value & ".Jpeg"
                Me.Close()
            ElseIf Receiver = "Diamond M" Then
                Frm_Operations_Inventory_Maintenance_Production.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Inventory_Maintenance_Production.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_Inventory_Maintenance_Production.Directory = Directory
                Frm_Operations_Inventory_Maintenance_Production.File_Name = Date_Time_Value & ".Jpeg"
                Frm_Operations_Inventory_Maintenance_Production.originalImage = LoadBitmapCopy(Directory)
                Frm_Operations_Inventory_Maintenance_Production.cropRect = Rectangle.Empty
                Frm_Operations_Inventory_Maintenance_Production.isCropMode = False
                Frm_Operations_Inventory_Maintenance_Production.PB_Gallery1.Refresh()
                Me.Close()
            ElseIf Receiver = "Diamond M2" Then
                Frm_Operations_Inventory_Maintenance_Production.PB_Gallery2.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Inventory_Maintenance_Production.PB_Gallery2.BackgroundImageLayout = ImageLayout.Zoom
                ' Unlike "D PO2", the second image here has its own Directory2 field, but it still
                ' replaces the shared originalImage.
                Frm_Operations_Inventory_Maintenance_Production.Directory2 = Directory
                Frm_Operations_Inventory_Maintenance_Production.File_Name2 = Date_Time_Value & ".Jpeg"
                Frm_Operations_Inventory_Maintenance_Production.originalImage = LoadBitmapCopy(Directory)
                Frm_Operations_Inventory_Maintenance_Production.cropRect = Rectangle.Empty
                Frm_Operations_Inventory_Maintenance_Production.isCropMode = False
                Frm_Operations_Inventory_Maintenance_Production.PB_Gallery2.Refresh()
                Me.Close()
            ElseIf Receiver = "Gold M" Then
                Frm_Operations_Inventory_Maintenance_Gold.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Inventory_Maintenance_Gold.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_Inventory_Maintenance_Gold.Directory = Directory
                Frm_Operations_Inventory_Maintenance_Gold.File_Name = Date_Time_Value & ".Jpeg"
                Frm_Operations_Inventory_Maintenance_Gold.originalImage = LoadBitmapCopy(Directory)
                Frm_Operations_Inventory_Maintenance_Gold.cropRect = Rectangle.Empty
                Frm_Operations_Inventory_Maintenance_Gold.isCropMode = False
                Frm_Operations_Inventory_Maintenance_Gold.PB_Gallery1.Refresh()
                Me.Close()
            ElseIf Receiver = "Client New" Then
                Frm_Accounts_Client_New.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Accounts_Client_New.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Accounts_Client_New.Directory = Directory
                Frm_Accounts_Client_New.File_Name = Date_Time_Value & ".Jpeg"
                Me.Close()
            ElseIf Receiver = "Special Order" Then
                Frm_Operations_Special_Order.PB_Gallery1.BackgroundImage = AForge.Imaging.Image.FromFile(Directory)
                Frm_Operations_Special_Order.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_Special_Order.Directory = Directory
                Frm_Operations_Special_Order.File_Name = Date_Time_Value & ".Jpeg"
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a bitmap that does not depend on the loaded image: New Bitmap copies the pixels, so
    ''' the Using block can dispose the loaded one. The caller owns the returned bitmap.
    ''' </summary>
    Private Function LoadBitmapCopy(path As String) As Bitmap
        Using loaded As Bitmap = AForge.Imaging.Image.FromFile(path)
            Return New Bitmap(loaded)
        End Using
    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Closing raises FormClosing, which stops the camera.
        Me.Close()
    End Sub

    Private Sub Frm_Capture_Image_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Every way of closing, including the Me.Close calls after a hand-off, goes through here,
        ' so the player stops before the form is disposed.
        CameraStop()


    End Sub
End Class
