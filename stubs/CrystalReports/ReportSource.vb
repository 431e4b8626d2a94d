' Stands in for CrystalDecisions.ReportSource of the Crystal Reports runtime: the cached-report contract.
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.ReportSource

    ' A source that makes its report on demand; CrystalReportViewer takes one as ReportSource.
    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As ReportDocument
        Function GetCustomizedCacheKey(request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(6)
        Public Const DEFAULT_SHARE_DB_LOGON_INFO As Boolean = False
        Public Const NO_SHARE_SET_MESSAGE As String = "This report source does not allow ShareDBLogonInfo to be set."
        Public Const NO_IS_CACHEABLE_SET_MESSAGE As String = "This report source does not allow IsCacheable to be set."
        Public Const NO_CACHE_TIMEOUT_SET_MESSAGE As String = "This report source does not allow CacheTimeOut to be set."
    End Class

End Namespace
