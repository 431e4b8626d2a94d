' Exposes one invoice report class to a Crystal Reports cache as a designer component whose
' caching settings are fixed in code and which builds a new report object on each CreateReport
' call.
Option Strict On

Imports System.ComponentModel
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource

<Global.System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCR_Invoice_Callelio
    Inherits Component
    Implements ICachedReport

    Public Sub New()
    End Sub
    ''' <summary>
    ''' Always True; the setter drops any assigned value.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(value As Boolean)
        End Set
    End Property
    ''' <summary>
    ''' Always False, and assignments are ignored in the same way.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(value As Boolean)
        End Set
    End Property
    ''' <summary>
    ''' Fixed at CachedReportConstants.DEFAULT_TIMEOUT; the setter discards its value.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(value As TimeSpan)
        End Set
    End Property
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As New CR_Invoice_Callelio

        ' Copying this component's Site lets the new report share its container, and Site is
        ' Nothing when the component is unsited.
        rpt.Site = Site
        Return rpt
    End Function
    ''' <summary>
    ''' request is never read, so every call yields Nothing.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class
