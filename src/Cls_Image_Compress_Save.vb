Imports System.Drawing.Imaging
Imports System.IO

Public Class Cls_Image_Compress_Save
    ''' <summary>
    ''' Saves a JPEG copy of the picture at Source_Path as Directory_Path &amp; File_Name, at quality 60,
    ''' replacing a file of that name. Directory_Path ends with "\" as the callers build it. The copy is best-effort: a
    ''' missing source (a saved order without a picture passes none, its file name set to Empty.jpg) copies nothing.
    ''' </summary>
    Public Shared Sub Image_Compress_Save(ByVal Source_Path As String, ByVal Directory_Path As String, ByVal File_Name As String)
        Try
            ' The picture is read through a memory stream so the source file is not kept locked.
            Using ms As New MemoryStream(File.ReadAllBytes(Source_Path)), img As Image = Image.FromStream(ms)
                Dim encoderParams As New EncoderParameters(1)
                encoderParams.Param(0) = New EncoderParameter(Encoder.Quality, 60L)
                img.Save(Directory_Path & File_Name, Cls_Other_Functions.GetEncoder(ImageFormat.Jpeg), encoderParams)
            End Using
        Catch
        End Try
    End Sub
End Class
