' Resizes JPEG images found under the source directory's subfolders to 500 by 374 pixels and saves
' them in a mirrored folder tree under the target directory. Output paths come from swapping the
' source text for the target text in each path.
Imports System.Drawing.Imaging
Imports System.IO

Public Class Frm_Compress_Images

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Try
            Directory.CreateDirectory(T_Target_Directory.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' If the target root cannot be created, nothing is processed.
            Return
        End Try
        Dim newFolder As String
        For Each folder As String In System.IO.Directory.GetDirectories(T_Source_Directory.Text)
            Dim origFolder As String = folder
            ' Case-sensitive replace of every occurrence, e.g. source C:\in and target C:\out turn
            ' C:\in\a into C:\out\a.
            newFolder = Replace(folder, T_Source_Directory.Text, T_Target_Directory.Text, 1, -1, CompareMethod.Binary)
            Try
                Directory.CreateDirectory(newFolder)
            Catch
            End Try
            Dim Dir As New DirectoryInfo(origFolder)
            ' AllDirectories also picks up JPEGs from nested subfolders; each one is saved
            ' under the matching subfolder of the target.
            Dim images() As System.IO.FileInfo = Dir.GetFiles("*.jpg", SearchOption.AllDirectories)
            For Each file As System.IO.FileInfo In images
                Try

                    Using bmp As Bitmap = Bitmap.FromFile(file.FullName)
                        ' Scales to a fixed size, ignoring the original aspect ratio.
                        Using newBMP As New Bitmap(bmp, 500, 374)
                            Dim outFolder As String = Replace(file.DirectoryName, T_Source_Directory.Text, T_Target_Directory.Text, 1, -1, CompareMethod.Binary)
                            Directory.CreateDirectory(outFolder)
                            newBMP.Save(IO.Path.Combine(outFolder, file.Name), System.Drawing.Imaging.ImageFormat.Jpeg)
                        End Using
                    End Using
                Catch ex As Exception
                    ' One failing file is reported and the loop moves on to the next.
                    MessageBox.Show(file.FullName & ": " & ex.Message)
                End Try
            Next
        Next
    End Sub

    Private Sub Frm_Compress_Images_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
