' Lets the Crystal Reports cache handle the CR_Setting_Invoice_No_Discount report through
' ICachedReport. The cache reads the settings below and calls CreateReport when it needs a report
' object, and GetCustomizedCacheKey adds no request-specific key. Property setters are empty, so
' every setting is a constant.
Imports System
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' The designer toolbox icon is loaded from the report.bmp resource found relative to
''' ExportOptions.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_Setting_Invoice_No_Discount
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
    ''' Logon sharing stays False; anything assigned is dropped by the empty setter.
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
                ' No instance is kept between calls; each call creates a new report for the
                ' caller.
                Dim report As New CR_Setting_Invoice_No_Discount()
                ' Handing over Site puts the report in this component's container, or leaves Site
                ' as Nothing when the component is unsited.
                report.Site = Me.Site
                Return report
                        End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
                Dim key As String = Nothing
                Return key
                        End Function
End Class
