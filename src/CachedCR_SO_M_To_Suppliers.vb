''' <summary>
''' Eight components each adapt one report class to the Crystal Reports ICachedReport interface, so
''' that a report source can cache instances of that report. The classes are identical except for
''' the report type they construct. The three properties return fixed values: cacheable, no shared
''' logon info, and the library's default timeout. Assignments to them are ignored. CreateReport
''' builds a fresh report and gives it the component's own Site, and GetCustomizedCacheKey returns
''' Nothing without reading the request. None of the classes keeps a field or shares state, so their
''' members can be called in any order and any number of times. Every member is Overridable, and
''' overriding is the only way to change a value, since the setters discard what they are given.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_SO_M
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport


    ''' <summary>
    ''' The getter is hardwired to True and the empty setter drops any assigned value, so after
    ''' IsCacheable = False a read still returns True; override the property in a subclass to make
    ''' this report uncacheable.
    ''' </summary>
    Public Overridable Property IsCacheable() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As System.Boolean)
        End Set
    End Property


    ''' <summary>
    ''' Always reports False; a value written through the setter is discarded, so the only way to
    ''' report True is an override.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As System.Boolean)
        End Set
    End Property


    ''' <summary>
    ''' Returns CachedReportConstants.DEFAULT_TIMEOUT on each read; assigning a different TimeSpan
    ''' has no effect because the setter body is empty.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property


    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A new report object is built on each call, so two calls return two separate instances
        ' and nothing is reused inside this component.
        Dim rpt As New Global.SyriLix.CR_SO_M()
        ' Copies this component's Site onto the report so both sit in the same container; when the
        ' component has not been sited, Me.Site is Nothing and the report gets Nothing too.
        rpt.Site = Me.Site
        Return rpt
    End Function


    ''' <summary>
    ''' The request parameter is never read, so every request, including one passed as Nothing,
    ''' produces the same result.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As System.String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Stays Nothing because no key logic follows; a custom key would be assigned as a String
        ' here, before the Return.
        Dim key As String = Nothing

        ' The logic for key generation is placed here, if one needs to customize it
        ' Default implementation is in CrystalReportSource.GetCacheKey(RequestContext request) method

        Return key

    End Function


End Class
''' <summary>
''' Cached wrapper for CR_SO_M_CS; its members match CachedCR_SO_M line for line, and only the type
''' constructed in CreateReport differs.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_SO_M_CS
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport


    Public Overridable Property IsCacheable() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Constant True; together with the empty setter below, this class cannot be switched
            ' off from outside without subclassing.
            Return True
        End Get
        Set(ByVal Value As System.Boolean)
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As System.Boolean)
        End Set
    End Property


    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' The timeout comes from the library constant rather than a field, so every instance
            ' reports the same TimeSpan.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property


    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Builds a CR_SO_M_CS on each call; this type name is the only thing that sets this
        ' wrapper apart from the others.
        Dim rpt As New Global.SyriLix.CR_SO_M_CS()
        ' Without this assignment the report would have no Site even when this component is sited
        ' in a container.
        rpt.Site = Me.Site
        Return rpt
    End Function


    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As System.String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Nothing is returned for any request, since the argument is never touched.
        Dim key As String = Nothing

        ' The logic for key generation is placed here, if one needs to customize it
        ' Default implementation is in CrystalReportSource.GetCacheKey(RequestContext request) method

        Return key

    End Function


End Class
''' <summary>
''' Wraps CR_SO_Retail_Invoice with the same fixed caching settings as the other wrappers in this
''' file.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_SO_Retail_Invoice
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport


    Public Overridable Property IsCacheable() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As System.Boolean)
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' False is fixed here; no assignment through the setter can change it.
            Return False
        End Get
        Set(ByVal Value As System.Boolean)
        End Set
    End Property


    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property


    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Each call yields a separate CR_SO_Retail_Invoice, so changes made to one returned report
        ' do not reach the next.
        Dim rpt As New Global.SyriLix.CR_SO_Retail_Invoice()
        ' The Site is set after construction, so the report constructor itself runs without it.
        rpt.Site = Me.Site
        Return rpt
    End Function


    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As System.String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Left as Nothing; the Return below passes that straight back to the caller.
        Dim key As String = Nothing

        ' The logic for key generation is placed here, if one needs to customize it
        ' Default implementation is in CrystalReportSource.GetCacheKey(RequestContext request) method

        Return key

    End Function


End Class
''' <summary>
''' Wraps CR_Stats_Polish; the class holds no state of its own, so separate instances behave the
''' same.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_Stats_Polish
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport


    Public Overridable Property IsCacheable() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Returns True regardless of anything stored, since no backing field exists.
            Return True
        End Get
        Set(ByVal Value As System.Boolean)
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As System.Boolean)
        End Set
    End Property


    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Read from the library constant on every call, so a change to the constant's value is
            ' picked up without touching this class.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property


    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Constructs CR_Stats_Polish; this is the only line to change if the wrapper should serve
        ' a different report.
        Dim rpt As New Global.SyriLix.CR_Stats_Polish()
        rpt.Site = Me.Site
        Return rpt
    End Function


    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As System.String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The key is never built from the request, so requests that differ in context get the same
        ' Nothing value.
        Dim key As String = Nothing

        ' The logic for key generation is placed here, if one needs to customize it
        ' Default implementation is in CrystalReportSource.GetCacheKey(RequestContext request) method

        Return key

    End Function


End Class
''' <summary>
''' Wraps CR_Stats_Sales with the fixed settings shared by every wrapper here.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_Stats_Sales
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport


    Public Overridable Property IsCacheable() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As System.Boolean)
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' The setter accepts True without error but keeps nothing, so callers that check the
            ' value afterwards will still read False.
            Return False
        End Get
        Set(ByVal Value As System.Boolean)
        End Set
    End Property


    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property


    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A new CR_Stats_Sales per call; the caller owns the returned report.
        Dim rpt As New Global.SyriLix.CR_Stats_Sales()
        ' Passes this component's container site on to the report it has just built.
        rpt.Site = Me.Site
        Return rpt
    End Function


    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As System.String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        ' The logic for key generation is placed here, if one needs to customize it
        ' Default implementation is in CrystalReportSource.GetCacheKey(RequestContext request) method

        Return key

    End Function


End Class
''' <summary>
''' Wraps CR_Stats_Top_Clients; apart from the report type, it matches the wrappers above.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_Stats_Top_Clients
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport


    Public Overridable Property IsCacheable() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As System.Boolean)
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Fixed at False; any override must replace both the getter and the empty setter to
            ' store a value.
            Return False
        End Get
        Set(ByVal Value As System.Boolean)
        End Set
    End Property


    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property


    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Builds CR_Stats_Top_Clients on each call, with no caching inside this component.
        Dim rpt As New Global.SyriLix.CR_Stats_Top_Clients()
        rpt.Site = Me.Site
        Return rpt
    End Function


    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As System.String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Nothing is returned unchanged; no field or request data feeds into it.
        Dim key As String = Nothing

        ' The logic for key generation is placed here, if one needs to customize it
        ' Default implementation is in CrystalReportSource.GetCacheKey(RequestContext request) method

        Return key

    End Function


End Class
''' <summary>
''' Wraps CR_Stats_Top_Services with the same constant property values.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_Stats_Top_Services
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport


    Public Overridable Property IsCacheable() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As System.Boolean)
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As System.Boolean)
        End Set
    End Property


    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Shares the default library timeout with every other wrapper here, so all eight
            ' report the same TimeSpan.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property


    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Creates a fresh CR_Stats_Top_Services for each request.
        Dim rpt As New Global.SyriLix.CR_Stats_Top_Services()
        ' Site is copied by reference from this component, so the report and the component point
        ' at the same site object.
        rpt.Site = Me.Site
        Return rpt
    End Function


    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As System.String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        ' The logic for key generation is placed here, if one needs to customize it
        ' Default implementation is in CrystalReportSource.GetCacheKey(RequestContext request) method

        Return key

    End Function


End Class
''' <summary>
''' Wraps CR_Suppliers with the same fixed caching settings and the same Site hand-off as the other
''' wrappers.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_Suppliers
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport


    Public Overridable Property IsCacheable() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' True on every read; the setter below ignores its argument.
            Return True
        End Get
        Set(ByVal Value As System.Boolean)
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo() As System.Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As System.Boolean)
        End Set
    End Property


    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Only an override can give this report a timeout other than the library default.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property


    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Constructs CR_Suppliers; the caller receives a new instance each time.
        Dim rpt As New Global.SyriLix.CR_Suppliers()
        ' Gives the report this component's Site, which is Nothing when the component is not in a
        ' container.
        rpt.Site = Me.Site
        Return rpt
    End Function


    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As System.String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Returned as Nothing, the same as in every other wrapper in this file.
        Dim key As String = Nothing

        ' The logic for key generation is placed here, if one needs to customize it
        ' Default implementation is in CrystalReportSource.GetCacheKey(RequestContext request) method

        Return key

    End Function


End Class
