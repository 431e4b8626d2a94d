' Stands in for DigitalPersona's DPFP.Capture namespace (the reader driver), which no registry
' serves and which needs a Windows driver. No fingerprint reader is attached here: StartCapture
' tells the handler the reader is gone and then throws, so the caller's Try shows the message.
Imports System.Drawing
Imports System.IO

Namespace DPFP.Capture

    Public Enum CaptureFeedback
        None
        Good
    End Enum

    Public Interface EventHandler
        Sub OnComplete(Capture As Object, ReaderSerialNumber As String, Sample As DPFP.Sample)
        Sub OnFingerGone(Capture As Object, ReaderSerialNumber As String)
        Sub OnFingerTouch(Capture As Object, ReaderSerialNumber As String)
        Sub OnReaderConnect(Capture As Object, ReaderSerialNumber As String)
        Sub OnReaderDisconnect(Capture As Object, ReaderSerialNumber As String)
        Sub OnSampleQuality(Capture As Object, ReaderSerialNumber As String, CaptureFeedback As CaptureFeedback)
    End Interface

    Public Class Capture
        Public Property EventHandler As EventHandler

        Public Sub StartCapture()
            If EventHandler IsNot Nothing Then EventHandler.OnReaderDisconnect(Me, "")
            Throw New InvalidOperationException("No fingerprint reader is attached.")
        End Sub

        ''' <summary>Nothing is being captured, so there is nothing to stop.</summary>
        Public Sub StopCapture()
        End Sub
    End Class

    Public Class SampleConversion
        ''' <summary>Decodes the sample's image.</summary>
        Public Sub ConvertToPicture(Sample As DPFP.Sample, ByRef Bitmap As Bitmap)
            Bitmap = New Bitmap(New MemoryStream(Sample.Bytes))
        End Sub
    End Class

End Namespace
