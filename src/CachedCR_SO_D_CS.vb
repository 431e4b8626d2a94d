' Adapts the CR_SO_D_CS report to the Crystal Reports ICachedReport contract. The cache queries
' the three settings and calls CreateReport to obtain a new ReportDocument, while
' GetCustomizedCacheKey lets it ask for a request-specific key. All answers are constants.
Imports System
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' The icon for the designer toolbox comes from the report.bmp resource beside ExportOptions.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_SO_D_CS
           Inherits System.ComponentModel.Component
           Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' Caching cannot be switched off through this property, because the setter ignores its value.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
                Get
                            Return True
                        End Get
                        Set(ByVal Value As Boolean)
                        End Set
                End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
                Get
                            Return False
                        End Get
                        Set(ByVal Value As Boolean)
                        End Set
                End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
                Get
                            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
                        End Get
                        Set(ByVal Value As TimeSpan)
                        End Set
                End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
                ' One new instance is made per call; this class reuses no report.
                Dim report As New CR_SO_D_CS()
                ' The report gets this component's Site, or Nothing when the component is unsited.
                report.Site = Me.Site
                Return report
                        End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
                ' Nothing is returned whatever the request holds.
                Dim key As String = Nothing
                Return key
                        End Function
End Class
