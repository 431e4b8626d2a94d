' When images are stored in the database and the first gallery box shows a picture, this resizes
' that picture, encodes it as JPEG and writes the bytes to Image_DB of the Purchase_ORder_Details
' row whose ID is POD_ID, inside the shared transaction.
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class Frm_Operations_PO_Diamond_Item
    Inherits System.Windows.Forms.Form

#Region "PB_Gallery"
    Sub Update_DB_IMAGE_PO()
        ' And evaluates both sides; nothing is written unless storage is "DB" and the box has an
        ' image.
        If Frm_Main.Images_Location = "DB" And PB_Gallery1.BackgroundImage IsNot Nothing Then
            sql = " Update Purchase_ORder_Details set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
            Dim ms As New MemoryStream()
            Dim PIC_DB As New Bitmap(PB_Gallery1.BackgroundImage)
            Dim newImage As Image
            ' Any Compress_Images value other than "1" takes the uncompressed path.
            If Frm_Main.Compress_Images <> "1" Then
                newImage = Cls_Other_Functions.ResizeAndPadImage(PIC_DB, 1)
            Else
                newImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(PIC_DB, 1, 500)
            End If

            newImage.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = POD_ID
            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray

            ' The command must carry the connection's pending transaction, otherwise
            ' ExecuteNonQuery throws, and this write commits or rolls back with it.
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ms.Flush()
            ms.Dispose()
            GC.Collect()
            GC.WaitForPendingFinalizers()

        End If
    End Sub
#End Region

End Class
