' Implements ICachedReport for the CR_SO_D report so the Crystal Reports cache can decide whether
' and how long to keep it and can ask CreateReport for a fresh copy. The settings are hard-wired:
' assigning any of the three properties changes nothing.
Imports System
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' Supplies the toolbox icon from the report.bmp resource located via the ExportOptions type.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_SO_D
           Inherits System.ComponentModel.Component
           Implements CrystalDecisions.ReportSource.ICachedReport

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

    ''' <summary>
    ''' Returns the library's DEFAULT_TIMEOUT constant on every read; a TimeSpan set here is thrown
    ''' away.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
                Get
                            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
                        End Get
                        Set(ByVal Value As TimeSpan)
                        End Set
                End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
                Dim report As New CR_SO_D()
                ' The new report inherits this component's Site, which is Nothing if the component
                ' is not sited.
                report.Site = Me.Site
                Return report
                        End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
                ' No per-request key is built, so the request argument is unused and every caller
                ' gets Nothing.
                Dim key As String = Nothing
                Return key
                        End Function
End Class
