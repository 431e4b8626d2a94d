' Data holder for one lab-grown diamond report deserialized by Newtonsoft.Json, whose source keys
' use spaces and mixed case, such as "CARAT WEIGHT", that cannot be VB identifiers. JsonProperty
' attributes map each such key to an underscored property, and fields without one bind by name.
' The class ends with the same REPORT_SUF to ECERT_FLAG fields as the gemstone report.
Imports Newtonsoft.Json

Public Class IGILabGrownDiamondReport

    ''' <summary>
    ''' The attribute name must match the incoming key, space included; once it is set, the property
    ''' name no longer drives binding.
    ''' </summary>
    <JsonProperty("REPORT NUMBER")>
    Public Property REPORT_NUMBER As String
    <JsonProperty("REPORT DATE")>
    Public Property REPORT_DATE As String
    <JsonProperty("DESCRIPTION")>
    Public Property DESCRIPTION As String
    <JsonProperty("SHAPE AND CUT")>
    Public Property SHAPE_AND_CUT As String
    <JsonProperty("CARAT WEIGHT")>
    Public Property CARAT_WEIGHT As String
    <JsonProperty("COLOR GRADE")>
    Public Property COLOR_GRADE As String
    <JsonProperty("CLARITY GRADE")>
    Public Property CLARITY_GRADE As String
    <JsonProperty("CUT GRADE")>
    Public Property CUT_GRADE As String
    ''' <summary>
    ''' These have no attribute, so the POLISH and SYMMETRY keys bind through the property name.
    ''' </summary>
    Public Property POLISH As String
    Public Property SYMMETRY As String
    <JsonProperty("Measurements")>
    Public Property Measurements As String
    <JsonProperty("Table Size")>
    Public Property Table_Size As String
    <JsonProperty("Crown Height")>
    Public Property Crown_Height As String
    <JsonProperty("Pavilion Depth")>
    Public Property Pavilion_Depth As String
    <JsonProperty("Girdle Thickness")>
    Public Property Girdle_Thickness As String
    Public Property Culet As String
    <JsonProperty("Total Depth")>
    Public Property Total_Depth As String
    Public Property FLUORESCENCE As String
    Public Property COMMENTS As String
    ''' <summary>
    ''' Parentheses are not allowed in a VB identifier, so this attribute alone links the
    ''' "Inscription(s)" key to the property.
    ''' </summary>
    <JsonProperty("Inscription(s)")>
    Public Property Inscription As String
    Public Property DOT As String
    <JsonProperty("REPORT_SUF")>
    Public Property REPORT_SUF As String
    <JsonProperty("PDF_FLAG")>
    Public Property PDF_FLAG As String
    <JsonProperty("REPORT1_PDF")>
    Public Property REPORT1_PDF As String
    <JsonProperty("REPORT2_PDF")>
    Public Property REPORT2_PDF As String
    <JsonProperty("GOODS_FLAG")>
    Public Property GOODS_FLAG As String
    <JsonProperty("HNA_FLAG")>
    Public Property HNA_FLAG As String
    ''' <summary>
    ''' Integer here, so a JSON null makes deserialization fail and an absent key leaves 0.
    ''' </summary>
    <JsonProperty("REC_DIA_DTL_ID")>
    Public Property REC_DIA_DTL_ID As Integer
    <JsonProperty("LOCATION_MST_ID")>
    Public Property LOCATION_MST_ID As Integer
    <JsonProperty("REPORT_TYPE")>
    Public Property REPORT_TYPE As Integer
    <JsonProperty("REPORT_FORMAT")>
    Public Property REPORT_FORMAT As Integer
    <JsonProperty("REPORT_VIDEO")>
    Public Property REPORT_VIDEO As String
    <JsonProperty("REPORT_IMAGE")>
    Public Property REPORT_IMAGE As String
    <JsonProperty("ECERT_FLAG")>
    Public Property ECERT_FLAG As String

End Class
