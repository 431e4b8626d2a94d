' Wraps the CR_SO_D_M report as a Crystal Reports ICachedReport component. The report cache reads
' the caching, logon-sharing and timeout settings from it, each fixed by its getter, and calls
' CreateReport to build the report object itself.
Imports System
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' The toolbox bitmap is the report.bmp resource resolved against the ExportOptions type.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_SO_D_M
           Inherits System.ComponentModel.Component
           Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
                Get
                            Return True
                        End Get
                        Set(ByVal Value As Boolean)
                        End Set
                End Property

    ''' <summary>
    ''' Reports False to the cache regardless of what is assigned, since the setter is empty.
    ''' </summary>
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
                ' Each call constructs a separate CR_SO_D_M, so two calls never return the same
                ' object.
                Dim report As New CR_SO_D_M()
                ' Copying Site gives the report this component's container site; an unsited
                ' component passes Nothing.
                report.Site = Me.Site
                Return report
                        End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
                Dim key As String = Nothing
                Return key
                        End Function
End Class
