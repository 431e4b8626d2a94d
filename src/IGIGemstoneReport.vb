' Data holder for one gemstone report, filled by Newtonsoft.Json. It has no JsonProperty
' attributes, so each JSON key must match a property name such as REPORT_NUMBER, underscores
' included, to bind.
Imports Newtonsoft.Json

Public Class IGIGemstoneReport

    Public Property REPORT_NUMBER As String
    Public Property REPORT_DATE As String
    Public Property SPECIES As String
    Public Property VARIETY As String
    Public Property SHAPE_AND_CUT As String
    Public Property WEIGHT As String
    Public Property MEASUREMENTS As String
    Public Property COLOR As String
    Public Property TRANSPARENCY As String
    Public Property CHARACTERISTICS As String
    Public Property ORIGIN As String
    Public Property COMMENTS As String
    Public Property UDF1 As String
    Public Property REPORT_SUF As String
    Public Property PDF_FLAG As String
    Public Property REPORT1_PDF As String
    Public Property REPORT2_PDF As String
    Public Property GOODS_FLAG As String
    Public Property HNA_FLAG As String
    ''' <summary>
    ''' Typed String here, unlike in the lab-grown report class, so a numeric id is kept as its
    ''' text.
    ''' </summary>
    Public Property REC_DIA_DTL_ID As String
    ''' <summary>
    ''' For these Integer fields, an absent key leaves 0, while a JSON null cannot be stored and
    ''' makes deserialization fail.
    ''' </summary>
    Public Property LOCATION_MST_ID As Integer
    Public Property REPORT_TYPE As Integer
    Public Property REPORT_FORMAT As Integer
    Public Property REPORT_VIDEO As String
    Public Property REPORT_IMAGE As String
    Public Property ECERT_FLAG As String

End Class
