' Wraps the CR_WholeSale report in a Crystal Reports ICachedReport component so that a report
' source can ask it for new report instances. The getters give constant answers: it is cacheable,
' it does not share database logon info, and it uses the library's default cache timeout.
Option Explicit On

<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_WholeSale
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport


  Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set
    End Set
  End Property


  Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      Return False
    End Get
    Set
    End Set
  End Property


  Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set
    End Set
  End Property


  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
    ' Every call creates a new report that takes this component's Site, which is Nothing if the
    ' component is not sited.
    Dim _report As CR_WholeSale = New CR_WholeSale
    _report.Site = Me.Site
    Return _report
  End Function


  Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    ' Returning Nothing means no custom cache key is supplied, and the request argument is not
    ' read.
    Dim key As String = Nothing
    Return key
  End Function
End Class
