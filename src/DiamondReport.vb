''' <summary>
''' Holds one diamond grading report as a tree of plain property classes under a single root,
''' grouping basic grading, extra measurements, a second information block, laser inscriptions,
''' remarks and report identity. No class here has constructors, logic or validation, so each value
''' is only what is assigned or deserialized into it. Nested objects stay Nothing until set, so code
''' reading the tree must check each level before going deeper.
''' </summary>
Public Class DiamondReport

    Public Property basicInfo As BasicInfo
    Public Property dgtrInfo As DgtrInfo
    Public Property extraInfo As ExtraInfo
    Public Property diamondIdPhoto As String
    ''' <summary>
    ''' Nothing in this class keeps this flag in step with diamondIdPhoto; each is set on its own.
    ''' </summary>
    Public Property hasDiamondPhoto As Boolean
    Public Property laserInscriptions As LaserInscriptions
    Public Property reportNumber As String
    Public Property reportType As ReportType
    ''' <summary>
    ''' Date is a value type, so an unset validFrom holds Date's default value rather than Nothing.
    ''' </summary>
    Public Property validFrom As Date
    Public Property remarks As Remarks

End Class

Public Class BasicInfo

    Public Property cut As Cut
    Public Property shape As String
    ''' <summary>
    ''' Carat is held as text, with no parsing or range check here, so code that compares or adds
    ''' carats must convert it first.
    ''' </summary>
    Public Property carat As String
    Public Property clarityGrade As String
    Public Property clarityCharacteristics As String
    Public Property colourResult As ColourResult

End Class

Public Class Cut

    Public Property proportions As String
    Public Property polish As String
    Public Property symmetry As String
    ''' <summary>
    ''' An unset idealCut reads as False, the Boolean default.
    ''' </summary>
    Public Property idealCut As Boolean

End Class

Public Class ColourResult

    Public Property colourGrade As String
    Public Property fancyOrigin As String
    Public Property hphtTreatedColour As String
    Public Property fluorescenceLongWave As String
    Public Property fluorescenceShortWave As String
    Public Property equivalentColourGradingType As String

End Class

Public Class DgtrInfo

    ''' <summary>
    ''' These four flags are not tied by this code to whether the matching text or image fields
    ''' below are filled.
    ''' </summary>
    Public Property hasImpactObservation As Boolean
    Public Property hasOriginObservation As Boolean
    Public Property hasProvenanceObservation As Boolean
    Public Property hasCarbonObservation As Boolean
    Public Property environmental As String
    Public Property environmentalImage As String
    Public Property social As String
    Public Property socialImage As String
    Public Property governance As String
    Public Property governanceImage As String
    Public Property methodologyNote As String
    Public Property scoreSummary As String
    Public Property originCountry As String
    Public Property provenancePolishingImage As String
    Public Property provenancePlanningImage As String
    Public Property provenanceRoughImage As String
    Public Property carbonTotalEmmission As String
    Public Property carbonTotalOffset As String
    Public Property carbonGhgPerAsset As String
    Public Property carbonNetGhg As String

End Class

Public Class ExtraInfo

    Public Property girdle As Girdle
    Public Property measurements As Measurements
    Public Property culet As Culet
    Public Property heartsAndArrows As String

End Class

Public Class Girdle

    Public Property sizeDescription As String
    Public Property bezel As String
    Public Property nature As String

End Class

Public Class Measurements

    Public Property sizeMeasurements As String
    Public Property totalDepth As String
    Public Property tableWidth As String
    Public Property crownHeight As String
    Public Property crownHeightDegrees As String
    Public Property pavilionDepth As String
    Public Property pavilionDepthDegrees As String
    Public Property lengthHalvesCrown As String
    Public Property lengthHalvesPavilion As String
    ''' <summary>
    ''' Sum is stored as given; it is not computed here from the other measurements.
    ''' </summary>
    Public Property sum As String

End Class

Public Class LaserInscriptions

    ''' <summary>
    ''' The list may be Nothing rather than empty, so callers should check before iterating.
    ''' </summary>
    Public Property laserInscriptions As List(Of String)

End Class

''' <summary>
''' The report's culet entry. No field of it is read, so it only lets the object deserialize.
''' </summary>
Public Class Culet

End Class

''' <summary>
''' The report's type entry. No field of it is read, so it only lets the object deserialize.
''' </summary>
Public Class ReportType

End Class
