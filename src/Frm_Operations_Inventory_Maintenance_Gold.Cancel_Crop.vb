' Cancels a crop on PB_Gallery1 by showing a copy of originalImage, then clearing the crop mode
' and selection.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports DevExpress.Utils

Partial Public Class Frm_Operations_Inventory_Maintenance_Gold
    Inherits System.Windows.Forms.Form

    Private Sub B_Cancel_Crop_Click(sender As Object, e As EventArgs) Handles B_Cancel_Crop.Click
        If originalImage IsNot Nothing Then
            ' A new Bitmap is displayed, so originalImage stays a separate object from the
            ' displayed image.
            Dim revertedImage As Image = New Bitmap(originalImage)
            PB_Gallery1.BackgroundImage = revertedImage
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        End If

        isCropMode = False
        cropRect = Rectangle.Empty
        ' Repaints at once, after the crop state is reset.
        PB_Gallery1.Refresh()
    End Sub

End Class
