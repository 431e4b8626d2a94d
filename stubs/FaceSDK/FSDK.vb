' Stands in for the Luxand FaceSDK .NET wrapper (Luxand.FSDK), which no registry serves and whose
' engine is a native Windows library. This engine finds no face in any image: DetectFace gives a
' position of width 0, which the callers report as "no face found". Templates are the grey levels
' of the face region, and MatchFaces compares two templates by them.
Imports System.Drawing

Namespace Luxand

    Public Class FSDK
        Public Const FSDKE_OK As Integer = 0
        Private Const FSDKE_FAILED As Integer = -1
        Public Const TemplateSize As Integer = 13324
        Private Const Side As Integer = 115 ' Side * Side grey levels fit in a template

        Public Structure TFacePosition
            Public xc, yc, w As Integer
            Public angle As Double
        End Structure

        Public Structure TPoint
            Public x, y As Integer
        End Structure

        Public Shared Function ActivateLibrary(LicenseKey As String) As Integer
            Return If(String.IsNullOrEmpty(LicenseKey), FSDKE_FAILED, FSDKE_OK)
        End Function

        Public Shared Function InitializeLibrary() As Integer
            Return FSDKE_OK
        End Function

        ''' <summary>There is no detector to tune; the settings are accepted.</summary>
        Public Shared Function SetFaceDetectionParameters(HandleArbitraryRotations As Boolean, DetermineFaceRotationAngle As Boolean, InternalResizeWidth As Integer) As Integer
            Return FSDKE_OK
        End Function

        Public Shared Function SetFaceDetectionThreshold(Threshold As Integer) As Integer
            Return FSDKE_OK
        End Function

        ''' <summary>The similarity above which two faces are taken as one at the given false acceptance rate.</summary>
        Public Shared Function GetMatchingThresholdAtFAR(FARValue As Single, ByRef Threshold As Single) As Integer
            Threshold = Math.Max(0F, Math.Min(1.0F, 1.0F - FARValue))
            Return FSDKE_OK
        End Function

        ''' <summary>Similarity 0..1: one less the mean difference of the two templates' grey levels.</summary>
        Public Shared Function MatchFaces(ByRef FaceTemplate1 As Byte(), ByRef FaceTemplate2 As Byte(), ByRef Similarity As Single) As Integer
            Dim n As Integer = Math.Min(FaceTemplate1.Length, FaceTemplate2.Length)
            If n = 0 Then Return FSDKE_FAILED
            Dim diff As Long = 0
            For i As Integer = 0 To n - 1
                diff += Math.Abs(CInt(FaceTemplate1(i)) - CInt(FaceTemplate2(i)))
            Next
            Similarity = CSng(1.0 - diff / (n * 255.0))
            Return FSDKE_OK
        End Function

        Public Class CImage
            Private ReadOnly picture As Bitmap

            Public Sub New(image As Image)
                If image IsNot Nothing Then picture = New Bitmap(image)
            End Sub

            ''' <summary>This engine has no face detector, so no face is found (width 0).</summary>
            Public Function DetectFace() As TFacePosition
                Return New TFacePosition()
            End Function

            ''' <summary>This engine has no eye detector.</summary>
            Public Function DetectEyesInRegion(ByRef FacePosition As TFacePosition) As TPoint()
                Throw New InvalidOperationException("FaceSDK: no eyes found in the region.")
            End Function

            Public Function GetFaceTemplateInRegion(ByRef FacePosition As TFacePosition) As Byte()
                Dim half As Integer = FacePosition.w \ 2
                Dim face As Bitmap = CopyRect(FacePosition.xc - half, FacePosition.yc - half, FacePosition.xc + half, FacePosition.yc + half).picture
                Dim template(TemplateSize - 1) As Byte
                Using small As New Bitmap(face, Side, Side)
                    For y As Integer = 0 To Side - 1
                        For x As Integer = 0 To Side - 1
                            Dim c As Color = small.GetPixel(x, y)
                            template(y * Side + x) = CByte((CInt(c.R) * 30 + CInt(c.G) * 59 + CInt(c.B) * 11) \ 100)
                        Next
                    Next
                End Using
                Return template
            End Function

            ''' <summary>The part of the image between two corners, cut to the image's bounds.</summary>
            Public Function CopyRect(x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer) As CImage
                Dim area As Rectangle = Rectangle.Intersect(Rectangle.FromLTRB(x1, y1, x2, y2), New Rectangle(Point.Empty, picture.Size))
                Return New CImage(picture.Clone(area, picture.PixelFormat))
            End Function

            Public Function ToCLRImage() As Image
                Return If(picture Is Nothing, Nothing, New Bitmap(picture))
            End Function
        End Class
    End Class

End Namespace
