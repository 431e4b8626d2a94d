' Exposes the CR_Certificate_Teltalin_Jewelry report to a report cache as a component that
' delivers new report instances and constant caching settings. Each setting has a fixed getter and
' a setter that throws on any value. No state is kept between calls, so the members need no set
' order.
Imports CrystalDecisions.[Shared]
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.ComponentModel

<Global.System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCR_Certificate_Teltalin_Jewelry
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' Each call constructs a new report and passes on this component's Site, so the report uses
    ''' the same container.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim newReport As New CR_Certificate_Teltalin_Jewelry()
        newReport.Site = Me.Site
        Return newReport
    End Function

    ''' <summary>
    ''' Nothing is returned for every request, because the request is not examined.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal IsCacheable_Value As Boolean)
            Throw New Exception(CrystalDecisions.ReportSource.CachedReportConstants.NO_IS_CACHEABLE_SET_MESSAGE)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal IsCacheable_Value As Boolean)
            Throw New Exception(CrystalDecisions.ReportSource.CachedReportConstants.NO_SHARE_SET_MESSAGE)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' Returns the library's default timeout, and the setter below rejects every change.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal CacheTimeOut_Value As TimeSpan)
            Throw New Exception(CrystalDecisions.ReportSource.CachedReportConstants.NO_CACHE_TIMEOUT_SET_MESSAGE)
        End Set
    End Property

End Class
