''' <summary>
''' Supplies the Crystal Reports engine with cached CR_Bank_History reports. The engine calls
''' CreateReport to get a new report instance. The three properties return fixed values: cacheable,
''' no shared database logon, and the default cache timeout. Their setters ignore whatever is
''' assigned.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_Bank_History
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' The setter discards the value, so this stays True; the same holds for the two properties
    ''' below.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As Global.System.TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As Global.System.TimeSpan)
            'do nothing
        End Set
    End Property

    ''' <summary>
    ''' Each call builds a new report and gives it this component's Site, so the report is sited in
    ''' the same container as this component.
    ''' </summary>
    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim _report As New CR_Bank_History
        _report.Site = Me.Site
        Return _report
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        'The key generated depends on your implementation of CachedReport
        'If CacheReport returns always the same report then a constant string can be used
        Dim key As String = Nothing
        ' Always returns Nothing, whatever the request holds, so no customized cache key is
        ' supplied.
        Return key
    End Function

End Class
