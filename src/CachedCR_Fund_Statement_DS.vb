' Wraps the CR_Fund_Statement_DS report as a cacheable component: CreateReport builds each report
' document, and the properties report fixed caching settings.
Imports CrystalDecisions.CrystalReports.Engine

<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedCR_Fund_Statement_DS
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' A new report is created per call and given this component's Site, placing it in the same
    ''' container; if this component is unsited, the report receives Nothing.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim newReport As New CR_Fund_Statement_DS
        newReport.Site = Me.Site
        Return newReport
    End Function

    ''' <summary>
    ''' No custom cache key is produced; the request is ignored and Nothing is returned.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function


    Public Overridable Property CacheTimeOut As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(value As TimeSpan)
        End Set
    End Property

    ''' <summary>
    ''' The getter returns True and the setter has no effect, so disabling caching needs an override
    ''' in a derived class.
    ''' </summary>
    Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(value As Boolean)
        End Set
    End Property
End Class
