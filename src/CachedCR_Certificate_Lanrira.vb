' Supplies a cache-aware Crystal Reports viewer with new CR_Certificate_Lanrira documents and
' fixed caching rules. The viewer checks the three policy properties, calls CreateReport whenever
' it needs a document, and calls GetCustomizedCacheKey to choose a key.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.[Shared]
Imports System.ComponentModel

''' <summary>
''' Wraps the Lanrira certificate so the report viewer can create and cache it.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCR_Certificate_Lanrira
    Inherits Component
    Implements ICachedReport
    ''' <summary>
    ''' Kept out of the designer grid. It always returns True, and the setter body is empty, so
    ''' assignments are dropped.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property IsCacheable() As Boolean _
    Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property ShareDBLogonInfo() As Boolean _
    Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_SHARE_DB_LOGON_INFO
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Like ShareDBLogonInfo above, this returns the library default, and any written value is
    ''' ignored.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property CacheTimeOut() As TimeSpan _
    Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument _
    Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

        ' The report is constructed anew on each call, and this class holds no reference to it
        ' afterwards.
        Dim rptDoc As New CR_Certificate_Lanrira()
        ' Copies this component's site to the report, and that site is Nothing if no container
        ' ever sited the component.
        rptDoc.Site = Site
        Return rptDoc

    End Function
#Region " This method is used by the 'Smart' Report Viewer "
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.[Shared].RequestContext) As String _
    Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

        ' Handing back Nothing defers to the library's default key, so the request parameter plays
        ' no part.
        Dim key As String
        key = Nothing
        Return key

    End Function
#End Region

End Class
