Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

'''<summary>
'''Cached Report Class.
'''</summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_RV_A4_R
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    '''<summary>
    '''Gets or sets a value indicating if the report is cacheable or not.
    '''<para>According to your business needs, determine if the report is suitable for caching.</para>
    '''<para>Dynamic report is not cacheable.</para>
    '''<para>Default is true.</para>
    '''</summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' The setter stores nothing, so this always returns True whatever a caller assigns.
            Return True
        End Get
        Set
        End Set
    End Property

    '''<summary>
    '''Gets or sets a value indicating if report should share database logon information (server, databse, user ID and password) across all tables.
    '''<para>Set ShareDBLogonInfo to true if you are using a non-Access database that only utilizes a single logon for all tables.</para>
    '''<para>Default is false.</para>
    '''</summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            ' Always False whatever is assigned, so tables do not share one logon.
            Return False
        End Get
        Set
        End Set
    End Property

    '''<summary>
    '''Gets or sets the time span the cached report should be saved for.
    '''<para>Default is CachedReportConstants.DEFAULT_TIMEOUT.</para>
    '''</summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' An assigned time span is discarded; the shared default always applies.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property

    '''<summary>
    '''Create a ReportDocument for caching.
    '''<para>Dynamic report is not cacheable.</para>
    '''</summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements ICachedReport.CreateReport
        ' A new report instance per call; no document is shared between calls.
        Dim rptDoc As New CR_RV_A4_R()
        ' The report takes this component's site, which is Nothing when this component is not
        ' sited.
        rptDoc.Site = Me.Site
        Return rptDoc
    End Function

    '''<summary>
    '''Returns the customized cache key, used to do cache look-up.
    '''<para>If this report is suitable for report caching, then the function returns the uniquely identifiable string per report.</para>
    '''</summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' Nothing supplies no customized key; the request argument is never read.
        Dim key As String = Nothing
        Return key
    End Function


End Class
