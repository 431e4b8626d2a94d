' Stands in for the DigitalPersona One Touch SDK's data objects (DPFP.Sample, DPFP.FeatureSet,
' DPFP.Template), which no registry serves. Each holds the bytes a reader or the database gave it.
Imports System.IO

Namespace DPFP

    ''' <summary>A finger image as a reader delivers it (no reader is attached here, so none is made).</summary>
    Public Class Sample
        Friend ReadOnly Bytes As Byte()

        Friend Sub New(bytes As Byte())
            Me.Bytes = bytes
        End Sub
    End Class

    Public Class FeatureSet
        Friend Bytes As Byte()
    End Class

    ''' <summary>A stored finger template, read from and written to a stream as its bytes.</summary>
    Public Class Template
        Friend ReadOnly Bytes As Byte()

        Public Sub New(stream As Stream)
            Using copy As New MemoryStream()
                stream.CopyTo(copy)
                Bytes = copy.ToArray()
            End Using
        End Sub

        Public Sub Serialize(stream As Stream)
            stream.Write(Bytes, 0, Bytes.Length)
        End Sub
    End Class

End Namespace
