''' <summary>
''' Cache wrapper for the CR_Certificate_Zenririx layout. Every setter below discards its value, so
''' changing a setting means overriding the property.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_Certificate_Zenririx
  Inherits System.ComponentModel.Component
  Implements CrystalDecisions.ReportSource.ICachedReport

#Region " Component Designer Generated Code "

  Public Sub New()
    MyBase.New()
      End Sub

#End Region

  Public Overridable Property IsCacheable() As Boolean _
   Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set(ByVal Value As Boolean)
      'Do nothing.  Will always be cached.
    End Set
  End Property

  Public Overridable Property ShareDBLogonInfo() As Boolean _
   Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      Return False
    End Get
    Set(ByVal Value As Boolean)
      'Do nothing.  Will not  Share DBLogonInfo.
    End Set
  End Property

  Public Overridable Property CacheTimeOut() As TimeSpan _
   Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(ByVal Value As TimeSpan)
      'Do nothing.  Will use system-supplied timeout.
    End Set
  End Property

  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument _
   Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
    ' A new report object is built on each call; nothing is held or reused here.
    Dim rptDoc As New CR_Certificate_Zenririx
    ' Passes on this component's Site, which stays Nothing unless the component was added to a
    ' container.
    rptDoc.Site = Me.Site
    Return rptDoc
  End Function

  Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String _
   Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    ' Nothing means no custom key, and the request argument is never read.
    Dim key As String = Nothing
    Return key
  End Function

End Class
