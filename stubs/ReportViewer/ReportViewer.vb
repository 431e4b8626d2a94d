' Stands in for Microsoft.Reporting.WinForms (the Report Viewer control). There is no RDLC renderer: the viewer
' shows the rows of its local report's data sources in read-only grids (one tab per data source when there are
' several), captioned with the data source's name.
Imports System.Collections.ObjectModel

Namespace Microsoft.Reporting.WinForms

    Public Class ReportViewer
        Inherits Global.System.Windows.Forms.Control

        Private ReadOnly _localReport As New LocalReport()
        Private ReadOnly _serverReport As New ServerReport()

        Public ReadOnly Property LocalReport As LocalReport
            Get
                Return _localReport
            End Get
        End Property

        Public ReadOnly Property ServerReport As ServerReport
            Get
                Return _serverReport
            End Get
        End Property

        Public Sub RefreshReport()
            Dim old = New Global.System.Collections.Generic.List(Of Global.System.Windows.Forms.Control)(Controls.Cast(Of Global.System.Windows.Forms.Control))
            Controls.Clear()
            For Each c In old
                c.Dispose()
            Next
            If _localReport.DataSources.Count = 1 Then
                Controls.Add(Grid(_localReport.DataSources(0).Value))
                Return
            End If
            Dim tabs As New Global.System.Windows.Forms.TabControl With {.Dock = Global.System.Windows.Forms.DockStyle.Fill}
            For Each ds In _localReport.DataSources
                Dim page As New Global.System.Windows.Forms.TabPage(ds.Name)
                page.Controls.Add(Grid(ds.Value))
                tabs.TabPages.Add(page)
            Next
            Controls.Add(tabs)
        End Sub

        Private Shared Function Grid(data As Object) As Global.System.Windows.Forms.DataGridView
            Dim g As New Global.System.Windows.Forms.DataGridView With {
                .Dock = Global.System.Windows.Forms.DockStyle.Fill, .ReadOnly = True,
                .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .DataSource = data,
                .AutoSizeColumnsMode = Global.System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells}
            ' Cells the grid can't draw (e.g. bytes that are no image) are left blank instead of a message per cell.
            AddHandler g.DataError, Sub(s, e) e.ThrowException = False
            Return g
        End Function
    End Class

    Public Class LocalReport
        Private ReadOnly _dataSources As New ReportDataSourceCollection()

        Public ReadOnly Property DataSources As ReportDataSourceCollection
            Get
                Return _dataSources
            End Get
        End Property

        ' The report definition's resource name; kept, not rendered.
        Public Property ReportEmbeddedResource As String
    End Class

    Public Class ServerReport
        Public Property BearerToken As String
    End Class

    Public Class ReportDataSourceCollection
        Inherits Collection(Of ReportDataSource)
    End Class

    ' Name as the report definition calls it; Value a BindingSource, DataTable, DataView or other list.
    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

End Namespace
