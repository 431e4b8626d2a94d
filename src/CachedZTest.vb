' Wraps the ZTest report as a component that a Crystal report source can cache. The source reads
' IsCacheable, ShareDBLogonInfo and CacheTimeOut, calls CreateReport for a fresh document, and
' asks GetCustomizedCacheKey for a key.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedZTest
    Inherits Component
    Implements ICachedReport
Public Sub New()
End Sub
''' <summary>
''' The getter always returns true, so instances are always offered for caching.
''' </summary>
Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
Get
Return True
End Get
Set
End Set
End Property
Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
Get
Return False
End Get
Set
End Set
End Property
Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
Get
Return CachedReportConstants.DEFAULT_TIMEOUT
End Get
Set
End Set
End Property
Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
Dim rpt As ZTest = New ZTest()
' The new report gets this component's Site, so it joins the same container.
rpt.Site = Site
Return rpt
End Function
Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
Dim key As String = Nothing
' Returning null key means the ReportSource will figure out the key
Return key
End Function
End Class
