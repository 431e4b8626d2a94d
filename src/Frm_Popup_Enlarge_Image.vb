' Shows an enlarged copy of an image that belongs to another form and lets the user save it to
' disk. The caller sets receiver before the form loads, and the Load handler uses that value to
' choose which form's picture box image is copied into PictureBox1, displayed with Zoom layout.
' The download button saves that image as a timestamped JPEG in a fixed folder, then opens the
' folder.
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Runtime.InteropServices

Public Class Frm_Popup_Enlarge_Image
    ''' <summary>
    ''' Must be set before the form is shown, because it is read only in the Load handler. Matching
    ''' is exact and case-sensitive, so an unlisted value or Nothing leaves PictureBox1 without an
    ''' image, and a later download then shows the "no image" warning.
    ''' </summary>
    Public receiver As String

    Sub SaveImageFromPictureBox(ByVal pictureBox As PictureBox, ByVal filePath As String)
        ' Only BackgroundImage is checked, which is the property the Load handler fills.
        If pictureBox.BackgroundImage IsNot Nothing Then
            ' DirectoryNotFoundException derives from IOException, so its handler must come before
            ' the IOException one to be reached. Exceptions of any other type are not caught here
            ' and pass to the caller.
            Try
                Dim directoryPath As String = Path.GetDirectoryName(filePath)

                'Use Using statement to ensure proper disposal of the Bitmap
                Using bmp As New Bitmap(pictureBox.BackgroundImage)
                    ' The image is copied into a new Bitmap, and that copy is encoded as JPEG
                    ' whatever extension filePath carries.
                    bmp.Save(filePath, ImageFormat.Jpeg)
                End Using

                MessageBox.Show("Image saved successfully.", "Save Image", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Catch ex As ExternalException
                MessageBox.Show("Error saving image: " & ex.Message, "Save Image", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Catch ex As UnauthorizedAccessException
                MessageBox.Show("Error saving image: Unauthorized access. " & ex.Message, "Save Image", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Catch ex As DirectoryNotFoundException
                MessageBox.Show("Error saving image: Directory not found. " & ex.Message, "Save Image", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Catch ex As IOException
                MessageBox.Show("Error saving image: IO Exception. " & ex.Message, "Save Image", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            MessageBox.Show("No image available in the PictureBox to save.", "Save Image", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub Frm_Popup_Enlarge_Image_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)

        ' Each branch shares the source form's image object rather than copying it. The "Polish
        ' Pending" branch reads the source's Image property, while every other branch reads
        ' BackgroundImage.
        If receiver = "Production" Then
            PictureBox1.BackgroundImage = Frm_Operations_Production_Order.PB_Gallery1.BackgroundImage
            PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
        ElseIf receiver = "Gold Maintenance" Then
            PictureBox1.BackgroundImage = Frm_Operations_Inventory_Maintenance_Gold.PB_Gallery1.BackgroundImage
            PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
        ElseIf receiver = "Diamond Maintenance" Then
            PictureBox1.BackgroundImage = Frm_Operations_Inventory_Maintenance_Production.PB_Gallery1.BackgroundImage
            PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
        ElseIf receiver = "Diamond Maintenance2" Then
            PictureBox1.BackgroundImage = Frm_Operations_Inventory_Maintenance_Production.PB_Gallery2.BackgroundImage
            PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
        ElseIf receiver = "Gems Maintenance" Then
            PictureBox1.BackgroundImage = Frm_Operations_Inventory_Maintenance_Gems.PB_Gallery1.BackgroundImage
            PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
        ElseIf receiver = "Gems PO" Then
            PictureBox1.BackgroundImage = Frm_Operations_PO_Gems.PB_Gallery1.BackgroundImage
            PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
        ElseIf receiver = "Repairs" Then
            PictureBox1.BackgroundImage = Frm_Operations_Repair_Order.PB_Gallery1.BackgroundImage
            PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
        ElseIf receiver = "360" Then
            PictureBox1.BackgroundImage = Frm_Customer_360.PB_Gallery1.BackgroundImage
            PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
        ElseIf receiver = "Repair Tracking" Then
            PictureBox1.BackgroundImage = Frm_Main.PB_Image2.BackgroundImage
            PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
        ElseIf receiver = "Main Screen" Then
            PictureBox1.BackgroundImage = Frm_Main.PB_Gallery1.BackgroundImage
            PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
        ElseIf receiver = "Ads Tracking" Then
            PictureBox1.BackgroundImage = Frm_Main.PB_Ads.BackgroundImage
            PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
        ElseIf receiver = "Polish Pending" Then
            PictureBox1.BackgroundImage = Frm_Pending_Orders.PB_Image.Image
            PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
        ElseIf receiver = "Employee Work Logging" Then
            PictureBox1.BackgroundImage = Frm_Operations_Employee_Work_Logging.PB_Temp.BackgroundImage
            PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
        ElseIf receiver = "Gold Buy" Then
            PictureBox1.BackgroundImage = Frm_Reports_Buy_Gold_Diamond_Report.PB_Gallery1.BackgroundImage
            PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
        End If
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub B_DOWNLOAD_Click(sender As Object, e As EventArgs) Handles B_DOWNLOAD.Click
        ' A fixed local folder is used, and it is created on first use if it is missing.
        Dim defaultPath As String = "C:\Backoffice\Downloads\"

        If Not Directory.Exists(defaultPath) Then
            Directory.CreateDirectory(defaultPath)
        End If

        ' The name is a 14-digit year-to-second timestamp, so two downloads within the same second
        ' produce the same file name.
        SaveImageFromPictureBox(PictureBox1, defaultPath & Now.ToString("yyyyMMddHHmmss") & ".jpeg")

        ' This runs even when the save failed or there was no image, because
        ' SaveImageFromPictureBox only shows a message and does not report the outcome to this
        ' handler.
        Process.Start(defaultPath)
    End Sub

End Class
