' Presents the CR_Transfer_To_Branch report as a Crystal Reports cached-report component that a
' report source calls to create report instances. Its getters return fixed values: it is
' cacheable, it does not share database logon info, and it uses the library's default cache
' timeout.
Option Explicit On

<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_Transfer_To_Branch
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
    ' A fresh report is returned on each call and carries this component's Site, which is Nothing
    ' when the component is not sited.
    Dim _report As CR_Transfer_To_Branch = New CR_Transfer_To_Branch
    _report.Site = Me.Site
    Return _report
  End Function


  Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    ' No custom cache key is built here, because Nothing is returned and the request argument is
    ' ignored.
    Dim key As String = Nothing
    Return key
  End Function
End Class
