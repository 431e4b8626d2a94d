' Presents the CR_Supplier_Statement report as a Crystal Reports cached-report component, which a
' report source uses to create new report instances. Its getters return fixed values: it is
' cacheable, it does not share database logon info, and it uses the library's default cache
' timeout.
Option Explicit On

<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_Supplier_Statement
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
    ' Each call creates a separate report object and copies this component's Site onto it, and
    ' that Site is Nothing when the component is not sited.
    Dim _report As CR_Supplier_Statement = New CR_Supplier_Statement
    _report.Site = Me.Site
    Return _report
  End Function


  Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    ' No custom cache key is produced, since Nothing is returned and the request argument is
    ' ignored.
    Dim key As String = Nothing
    Return key
  End Function
End Class
