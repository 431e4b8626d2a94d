' Stands in for AForge.Controls.VideoSourcePlayer, which no registry serves. It shows the frames of
' its video source; the sources here deliver none, so it never runs and shows it is not connected.
Imports System.Drawing
Imports System.Windows.Forms

Namespace AForge.Controls

    Public Delegate Sub NewFrameHandler(sender As Object, ByRef image As Bitmap)

    Public Class VideoSourcePlayer
        Inherits Control

        Public Property VideoSource As AForge.Video.IVideoSource

        ''' <summary>Raised for each frame the source delivers.</summary>
        Public Event NewFrame As NewFrameHandler

        Public Sub Start()
        End Sub

        Public Sub SignalToStop()
        End Sub

        Public Sub WaitForStop()
        End Sub

        Public ReadOnly Property IsRunning As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>The frame on show; none has come.</summary>
        Public Function GetCurrentVideoFrame() As Bitmap
            Return Nothing
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.Clear(Color.Black)
            TextRenderer.DrawText(e.Graphics, "Not connected", Font, ClientRectangle, Color.White)
            MyBase.OnPaint(e)
        End Sub
    End Class

End Namespace
