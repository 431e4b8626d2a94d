' Nine design-time components each pair one Crystal report class with the caching settings that
' the ICachedReport interface asks for. Every class has the same shape: the property getters
' return fixed values (cacheable, no shared database logon, and the shared default timeout), and
' the setters throw away whatever they are given. A caller that needs the report calls
' CreateReport. That builds a fresh report object, gives it this component's Site, and hands it
' back without keeping a reference. No class keeps fields of its own, so the members can be called
' in any order and any number of times with the same results.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel
''' <summary>
''' Wraps CR_RV_GOLD_A4. The toolbox icon is the report.bmp resource looked up by way of the
''' ExportOptions type, and every class below repeats this attribute and shape for a different
''' report class.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
    Public Class CachedCR_RV_GOLD_A4
    Inherits Component
    Implements ICachedReport

#Region "Constructors"

    ''' <summary>
    ''' The constructor does nothing, so Site stays Nothing until a container sites the component.
    ''' </summary>
    Public Sub New()
    End Sub

#End Region

#Region "Implementation of ICachedReport"

    ''' <summary>
    ''' The getter is a constant True and the setter drops its value, so assigning False does not
    ''' change what is read back afterwards.
    ''' </summary>
    Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' This is a constant False, and as with the other properties, a value written to it is
    ''' discarded.
    ''' </summary>
    Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' The timeout is read from CachedReportConstants.DEFAULT_TIMEOUT on every get, so changing
    ''' that constant changes the timeout of every class here at once.
    ''' </summary>
    Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    ''' <summary>
    ''' Each call constructs a new CR_RV_GOLD_A4 and keeps no reference to it, so the caller owns
    ''' the returned object.
    ''' </summary>
    Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As New CR_RV_GOLD_A4
        ' This copies the Site reference as it is at call time, which is Nothing if the component
        ' was created in code rather than placed in a container.
        rpt.Site = Site
        Return rpt
    End Function

    ''' <summary>
    ''' The request argument is never read and Nothing is returned, so this class never varies the
    ''' cache key by request.
    ''' </summary>
    Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return (key)
    End Function

#End Region

End Class
''' <summary>
''' Same pattern for CR_RV_A4_ZK; only the report type that is created differs from the class above.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
    Public Class CachedCR_RV_A4_ZK
    Inherits Component
    Implements ICachedReport

#Region "Constructors"

    Public Sub New()
    End Sub

#End Region

#Region "Implementation of ICachedReport"

    Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' A later change to this component's Site does not reach reports already returned, because
        ' only the reference held at call time is copied.
        Dim rpt As New CR_RV_A4_ZK
        rpt.Site = Site
        Return rpt
    End Function

    Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return (key)
    End Function

#End Region

End Class
''' <summary>
''' Wrapper for CR_Sales_Details2 with the same fixed cache settings as the other classes.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
    Public Class CachedCR_Sales_Details2
    Inherits Component
    Implements ICachedReport

#Region "Constructors"

    Public Sub New()
    End Sub

#End Region

#Region "Implementation of ICachedReport"

    Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Because the setter ignores its argument, overriding this property in a subclass is the only
    ''' way to give this report a different timeout.
    ''' </summary>
    Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' A new CR_Sales_Details2 is created per call, so two calls never return the same object.
        Dim rpt As New CR_Sales_Details2
        rpt.Site = Site
        Return rpt
    End Function

    Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return (key)
    End Function

#End Region

End Class
''' <summary>
''' Wrapper for CR_Sales_Details_Cost, identical apart from the report class it builds.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
    Public Class CachedCR_Sales_Details_Cost
    Inherits Component
    Implements ICachedReport

#Region "Constructors"

    Public Sub New()
    End Sub

#End Region

#Region "Implementation of ICachedReport"

    Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' The report is created and sited in the same way as in every other CreateReport here.
        Dim rpt As New CR_Sales_Details_Cost
        rpt.Site = Site
        Return rpt
    End Function

    Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return (key)
    End Function

#End Region

End Class
''' <summary>
''' Wrapper for CR_Sales_Report_With_Images.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
    Public Class CachedCR_Sales_Report_With_Images
    Inherits Component
    Implements ICachedReport

#Region "Constructors"

    Public Sub New()
    End Sub

#End Region

#Region "Implementation of ICachedReport"

    Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As New CR_Sales_Report_With_Images
        rpt.Site = Site
        Return rpt
    End Function

    ''' <summary>
    ''' As in the other classes, request is unused and the key is always Nothing.
    ''' </summary>
    Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return (key)
    End Function

#End Region

End Class
''' <summary>
''' Wrapper for CR_Sales_Report_With_Images_No_Revenue; apart from the report class, its settings
''' match those of the other classes.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
    Public Class CachedCR_Sales_Report_With_Images_No_Revenue
    Inherits Component
    Implements ICachedReport

#Region "Constructors"

    Public Sub New()
    End Sub

#End Region

#Region "Implementation of ICachedReport"

    ''' <summary>
    ''' The property is Overridable, so a subclass could return False to keep this report out of the
    ''' cache; this getter itself always returns True.
    ''' </summary>
    Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As New CR_Sales_Report_With_Images_No_Revenue
        rpt.Site = Site
        Return rpt
    End Function

    Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return (key)
    End Function

#End Region

End Class
''' <summary>
''' Wrapper for CR_Sales_Return_A4.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
    Public Class CachedCR_Sales_Return_A4
    Inherits Component
    Implements ICachedReport

#Region "Constructors"

    Public Sub New()
    End Sub

#End Region

#Region "Implementation of ICachedReport"

    Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' The returned report is not tracked here, so disposing of it is left to whoever receives
        ' it.
        Dim rpt As New CR_Sales_Return_A4
        rpt.Site = Site
        Return rpt
    End Function

    Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return (key)
    End Function

#End Region

End Class
''' <summary>
''' Wrapper for CR_Service_Invoice_DTC.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
    Public Class CachedCR_Service_Invoice_DTC
    Inherits Component
    Implements ICachedReport

#Region "Constructors"

    Public Sub New()
    End Sub

#End Region

#Region "Implementation of ICachedReport"

    Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' The Site is assigned before the report is returned, so the caller receives an
        ' already-sited report whenever this component itself has a Site.
        Dim rpt As New CR_Service_Invoice_DTC
        rpt.Site = Site
        Return rpt
    End Function

    Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return (key)
    End Function

#End Region

End Class
''' <summary>
''' Wrapper for CR_Service_Return_DTC, the last of the nine report classes, built the same way as
''' the others.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
    Public Class CachedCR_Service_Return_DTC
    Inherits Component
    Implements ICachedReport

#Region "Constructors"

    Public Sub New()
    End Sub

#End Region

#Region "Implementation of ICachedReport"

    Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            ' Database logon information is never shared for this report either, whatever value is
            ' assigned to the property.
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' A fresh CR_Service_Return_DTC is built on each call, with the same Site-copying rule as
        ' the classes above.
        Dim rpt As New CR_Service_Return_DTC
        rpt.Site = Site
        Return rpt
    End Function

    Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The key starts as Nothing and nothing changes it before it is returned.
        Dim key As String = Nothing

        Return (key)
    End Function

#End Region

End Class
