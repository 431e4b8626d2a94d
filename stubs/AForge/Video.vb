' Stands in for AForge.Video and AForge.Video.DirectShow, which no registry serves; DirectShow is a
' Windows COM service. No camera can be reached here: the device list is empty, and a device made
' from a moniker offers no capabilities and delivers no frames.
Imports System.Collections
Imports System.Drawing

Namespace AForge.Video

    ''' <summary>A source of video frames.</summary>
    Public Interface IVideoSource
    End Interface

End Namespace

Namespace AForge.Video.DirectShow

    Public Class FilterCategory
        ''' <summary>DirectShow's category of video input devices (CLSID_VideoInputDeviceCategory).</summary>
        Public Shared ReadOnly VideoInputDevice As New Guid("860BB310-5D01-11D0-BD3B-00A0C911CE86")
    End Class

    Public Class FilterInfo
        Public ReadOnly Property Name As String
        Public ReadOnly Property MonikerString As String

        Friend Sub New(name As String, monikerString As String)
            Me.Name = name
            Me.MonikerString = monikerString
        End Sub
    End Class

    ''' <summary>The devices of one category. DirectShow is not there, so none are found.</summary>
    Public Class FilterInfoCollection
        Inherits CollectionBase

        Public Sub New(category As Guid)
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As FilterInfo
            Get
                Return CType(InnerList(index), FilterInfo)
            End Get
        End Property
    End Class

    Public Class VideoCapabilities
        Public ReadOnly Property FrameSize As Size
    End Class

    Public Class VideoCaptureDevice
        Implements IVideoSource

        Public Sub New(deviceMoniker As String)
        End Sub

        ''' <summary>No device answers the moniker, so it offers no frame sizes.</summary>
        Public ReadOnly Property VideoCapabilities As VideoCapabilities() = New VideoCapabilities() {}
        Public Property DesiredFrameSize As Size
    End Class

End Namespace
