' Connects the CR_SO_Full report to the Crystal Reports cache through ICachedReport. The cache
' asks whether the report may be cached, whether database logon info is shared and how long
' entries live, and it calls CreateReport to construct a new report. None of these answers depend
' on any state.
Imports System
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' The toolbox icon is taken from the report.bmp resource near ExportOptions.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_SO_Full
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
    ''' Fixed at the library's DEFAULT_TIMEOUT; writes are discarded.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
                Get
                            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
                        End Get
                        Set(ByVal Value As TimeSpan)
                        End Set
                End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
                ' A fresh report is made on each call and given this component's Site, which is
                ' Nothing if the component is unsited.
                Dim report As New CR_SO_Full()
                report.Site = Me.Site
                Return report
                        End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
                ' Always Nothing; the request is not inspected.
                Dim key As String = Nothing
                Return key
                        End Function
End Class
