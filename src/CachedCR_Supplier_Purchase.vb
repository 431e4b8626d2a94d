' Exposes the CR_Supplier_Purchase report as a Crystal Reports cached-report component that a
' report source calls to create report instances. Its getters give fixed answers: it is cacheable,
' it does not share database logon info, and it uses the library's default timeout.
Option Explicit On

<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_Supplier_Purchase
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
    ' Each call returns a new report instance that carries this component's Site, which is Nothing
    ' when the component is not sited.
    Dim _report As CR_Supplier_Purchase = New CR_Supplier_Purchase
    _report.Site = Me.Site
    Return _report
  End Function


  Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    ' Nothing means no custom cache key is given, and the request argument is never read.
    Dim key As String = Nothing
    Return key
  End Function
End Class
