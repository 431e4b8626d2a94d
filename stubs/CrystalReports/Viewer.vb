' Stands in for CrystalDecisions.Windows.Forms of the Crystal Reports runtime: the report viewer control.
' It shows the rows of its report's tables in read-only grids (one tab per table when there are several).
Imports System.Collections.Generic
Imports System.Data
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource

Namespace CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None = 0
        ParameterPanel = 2
    End Enum

    Public Class CrystalReportViewer
        Inherits Global.System.Windows.Forms.Control

        Private _source As Object
        Private _report As ReportDocument

        Public Property ActiveViewIndex As Integer = -1
        Public Property BorderStyle As Global.System.Windows.Forms.BorderStyle
        Public Property ToolPanelView As ToolPanelViewType
        Public Property ToolPanelWidth As Integer = 200
        Public Property DisplayStatusBar As Boolean = True
        Public Property DisplayToolbar As Boolean = True
        Public Property DisplayGroupTree As Boolean
        Public Property DisplayBackgroundEdge As Boolean = True

        ' A ReportDocument, or an ICachedReport whose CreateReport gives one; shown at once.
        Public Property ReportSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value
                _report = If(TypeOf value Is ICachedReport, DirectCast(value, ICachedReport).CreateReport(), TryCast(value, ReportDocument))
                RefreshReport()
            End Set
        End Property

        Public Sub RefreshReport()
            Dim old = New List(Of Global.System.Windows.Forms.Control)(Controls.Cast(Of Global.System.Windows.Forms.Control))
            Controls.Clear()
            For Each c In old
                c.Dispose()
            Next
            If _report Is Nothing Then Return
            Dim views = _report.Views()
            If views.Count = 1 Then
                Controls.Add(Grid(views(0).Value))
                Return
            End If
            Dim tabs As New Global.System.Windows.Forms.TabControl With {.Dock = Global.System.Windows.Forms.DockStyle.Fill}
            For Each kv In views
                Dim page As New Global.System.Windows.Forms.TabPage(kv.Key)
                page.Controls.Add(Grid(kv.Value))
                tabs.TabPages.Add(page)
            Next
            Controls.Add(tabs)
        End Sub

        Private Shared Function Grid(view As DataView) As Global.System.Windows.Forms.DataGridView
            Dim g As New Global.System.Windows.Forms.DataGridView With {
                .Dock = Global.System.Windows.Forms.DockStyle.Fill, .ReadOnly = True,
                .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .DataSource = view,
                .AutoSizeColumnsMode = Global.System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells}
            ' Cells the grid can't draw (e.g. bytes that are no image) are left blank instead of a message per cell.
            AddHandler g.DataError, Sub(s, e) e.ThrowException = False
            Return g
        End Function

    End Class

End Namespace
