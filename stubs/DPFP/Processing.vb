' Stands in for DigitalPersona's DPFP.Processing and DPFP.Verification (feature extraction,
' enrolment, matching), which no registry serves. Features are the sample's bytes, and a feature
' set verifies against a template holding the same bytes.
Namespace DPFP.Processing

    Public Enum DataPurpose
        Verification
    End Enum

    Public Class FeatureExtraction
        Public Sub CreateFeatureSet(Sample As DPFP.Sample, Purpose As DataPurpose, ByRef Feedback As DPFP.Capture.CaptureFeedback, ByRef Features As DPFP.FeatureSet)
            If Sample Is Nothing OrElse Sample.Bytes Is Nothing OrElse Sample.Bytes.Length = 0 Then
                Feedback = DPFP.Capture.CaptureFeedback.None
                Return
            End If
            Features.Bytes = Sample.Bytes
            Feedback = DPFP.Capture.CaptureFeedback.Good
        End Sub
    End Class

    ''' <summary>Builds a template from the features added; none are added here, so it stays Nothing.</summary>
    Public Class Enrollment
        Public ReadOnly Property Template As DPFP.Template
    End Class

End Namespace

Namespace DPFP.Verification

    Public Class Verification
        Public Class Result
            Friend Matched As Boolean

            Public ReadOnly Property Verified As Boolean
                Get
                    Return Matched
                End Get
            End Property
        End Class

        Public Sub Verify(FeatureSet As DPFP.FeatureSet, Template As DPFP.Template, ByRef Result As Result)
            Result.Matched = FeatureSet IsNot Nothing AndAlso Template IsNot Nothing AndAlso FeatureSet.Bytes IsNot Nothing _
                AndAlso Template.Bytes IsNot Nothing AndAlso FeatureSet.Bytes.SequenceEqual(Template.Bytes)
        End Sub
    End Class

End Namespace
