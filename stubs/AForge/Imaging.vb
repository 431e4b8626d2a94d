' Stands in for AForge.Imaging.Image, which no registry serves: FromFile loads a picture file through
' System.Drawing without keeping the file open.
Imports System.Drawing
Imports System.IO

Namespace AForge.Imaging

    Public NotInheritable Class Image
        Private Sub New()
        End Sub

        Public Shared Function FromFile(fileName As String) As Bitmap
            Using stream As New MemoryStream(File.ReadAllBytes(fileName)), loaded As System.Drawing.Image = System.Drawing.Image.FromStream(stream)
                Return New Bitmap(loaded)
            End Using
        End Function
    End Class

End Namespace
