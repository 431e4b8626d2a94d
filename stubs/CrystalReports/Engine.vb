' Stands in for CrystalDecisions.CrystalReports.Engine of the Crystal Reports runtime. There is no layout engine:
' a report is the data it was given, one table per data source, and every output (viewer, export, printer)
' shows those rows as they are.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Friend ReportFile As String
        Private ReadOnly _database As New Database()
        Private ReadOnly _exportOptions As New ExportOptions()
        Private ReadOnly _printOptions As New PrintOptions()
        Private _initialised As Boolean

        Public Event InitReport As EventHandler

        Public ReadOnly Property ExportOptions As ExportOptions
            Get
                Return _exportOptions
            End Get
        End Property

        Public ReadOnly Property PrintOptions As PrintOptions
            Get
                Return _printOptions
            End Get
        End Property

        Public ReadOnly Property Database As Database
            Get
                EnsureInit()
                Return _database
            End Get
        End Property

        ' The .rpt layout is not read (there is no engine); the name titles the output.
        Public Sub Load(filename As String)
            ReportFile = filename
            EnsureInit()
        End Sub

        ' A DataView (or any list of rows): fills the report table of the same name, or a new one.
        Public Sub SetDataSource(data As IEnumerable)
            Database.Tables.ForData(data).SetDataSource(data)
        End Sub

        Public Sub SetDataSource(data As DataSet)
            For Each t As DataTable In data.Tables
                Database.Tables.ForData(t).SetDataSource(t)
            Next
        End Sub

        ' The rows are read when shown, so there is nothing to fetch again.
        Public Sub Refresh()
        End Sub

        Public Sub Close()
            _database.Tables.Clear()
            ReportFile = Nothing
        End Sub

        Public Sub Export()
            Dim disk = TryCast(_exportOptions.DestinationOptions, DiskFileDestinationOptions)
            If disk Is Nothing OrElse String.IsNullOrEmpty(disk.DiskFileName) Then Throw New InvalidOperationException("Export: no disk file name in ExportOptions.DestinationOptions.")
            ExportToDisk(_exportOptions.ExportFormatType, disk.DiskFileName)
        End Sub

        Public Sub ExportToDisk(formatType As ExportFormatType, fileName As String)
            ' Each format here writes only the ReportText listing: Excel gives quoted CSV text,
            ' PDF gives that listing as pages, and any other format gives plain lines. Crystal
            ' Reports instead renders the report's layout into a real file of the chosen format.
            Select Case formatType
                Case ExportFormatType.PortableDocFormat
                    File.WriteAllBytes(fileName, PdfFile.Make(ReportText()))
                Case ExportFormatType.Excel
                    File.WriteAllText(fileName, ReportCsv(), Encoding.UTF8)
                Case Else
                    File.WriteAllLines(fileName, ReportText(), Encoding.UTF8)
            End Select
        End Sub

        Public Sub PrintToPrinter(printerSettings As PrinterSettings, pageSettings As PageSettings, collated As Boolean)
            printerSettings.Collate = collated
            Using doc As New PrintDocument()
                doc.PrinterSettings = printerSettings
                If pageSettings IsNot Nothing Then doc.DefaultPageSettings = pageSettings
                PrintRows(doc, 0, 0)
            End Using
        End Sub

        ' Pages startPageN..endPageN (0, 0 = all) to PrintOptions.PrinterName, or the default printer.
        Public Sub PrintToPrinter(nCopies As Integer, collated As Boolean, startPageN As Integer, endPageN As Integer)
            Using doc As New PrintDocument()
                If Not String.IsNullOrEmpty(_printOptions.PrinterName) Then doc.PrinterSettings.PrinterName = _printOptions.PrinterName
                doc.PrinterSettings.Copies = CShort(nCopies)
                doc.PrinterSettings.Collate = collated
                PrintRows(doc, startPageN, endPageN)
            End Using
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Private Sub EnsureInit()
            If _initialised Then Return
            _initialised = True
            RaiseEvent InitReport(Me, EventArgs.Empty)
        End Sub

        Friend Overridable ReadOnly Property Title As String
            Get
                Return If(String.IsNullOrEmpty(ReportFile), [GetType]().Name, Path.GetFileNameWithoutExtension(ReportFile))
            End Get
        End Property

        ' The tables that hold rows, by name, as views.
        Friend Function Views() As List(Of KeyValuePair(Of String, DataView))
            Dim list As New List(Of KeyValuePair(Of String, DataView))
            For Each t As Table In _database.Tables.All
                Dim v = t.View()
                If v IsNot Nothing Then list.Add(New KeyValuePair(Of String, DataView)(t.Name, v))
            Next
            Return list
        End Function

        ' Title, then per table its name, the column names and one line per row.
        Friend Function ReportText() As List(Of String)
            Dim lines As New List(Of String) From {Title}
            For Each kv In Views()
                lines.Add("")
                lines.Add("[" & kv.Key & "]")
                Dim cols = kv.Value.Table.Columns
                lines.Add(String.Join(" | ", (From c As DataColumn In cols Select c.ColumnName)))
                For Each r As DataRowView In kv.Value
                    lines.Add(String.Join(" | ", (From c As DataColumn In cols Select CellText(r(c.ColumnName)))))
                Next
            Next
            Return lines
        End Function

        Private Function ReportCsv() As String
            Dim sb As New StringBuilder()
            For Each kv In Views()
                Dim cols = kv.Value.Table.Columns
                sb.AppendLine(String.Join(",", (From c As DataColumn In cols Select Csv(c.ColumnName))))
                For Each r As DataRowView In kv.Value
                    sb.AppendLine(String.Join(",", (From c As DataColumn In cols Select Csv(CellText(r(c.ColumnName))))))
                Next
                sb.AppendLine()
            Next
            Return sb.ToString()
        End Function

        Private Shared Function Csv(s As String) As String
            Return """" & s.Replace("""", """""") & """"
        End Function

        Friend Shared Function CellText(v As Object) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If TypeOf v Is Byte() Then Return "(image)"
            Return Convert.ToString(v).Replace(vbCr, " ").Replace(vbLf, " ")
        End Function

        ''' <summary>
        ''' Both PrintToPrinter overloads print this text listing, with as many monospaced lines per
        ''' page as fit the margins; Crystal Reports prints the laid-out report pages.
        ''' </summary>
        Private Sub PrintRows(doc As PrintDocument, firstPage As Integer, lastPage As Integer)
            Dim lines = ReportText()
            Dim pos = 0, page = 1
            Using f As New Font(FontFamily.GenericMonospace, 8)
                AddHandler doc.PrintPage,
                    Sub(s, e)
                        Dim h = f.GetHeight(e.Graphics)
                        Dim perPage = Math.Max(1, CInt(Math.Floor(e.MarginBounds.Height / h)))
                        Do While page < firstPage AndAlso pos < lines.Count
                            pos += perPage : page += 1
                        Loop
                        Dim y As Single = e.MarginBounds.Top
                        For i = pos To Math.Min(lines.Count, pos + perPage) - 1
                            e.Graphics.DrawString(lines(i), f, Brushes.Black, e.MarginBounds.Left, y)
                            y += h
                        Next
                        pos += perPage : page += 1
                        e.HasMorePages = pos < lines.Count AndAlso (lastPage <= 0 OrElse page <= lastPage)
                    End Sub
                doc.Print()
            End Using
        End Sub

    End Class

    ' Base of the classes generated from the program's .rpt files; the resource name titles the output.
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String

        Public Overridable Property FullResourceName As String

        Public Overridable Property NewGenerator As Boolean

        Friend Overrides ReadOnly Property Title As String
            Get
                If String.IsNullOrEmpty(ReportFile) AndAlso Not String.IsNullOrEmpty(ResourceName) Then Return Path.GetFileNameWithoutExtension(ResourceName)
                Return MyBase.Title
            End Get
        End Property
    End Class

    Public Class PrintOptions
        Public Property PrinterName As String
    End Class

    Public Class Database
        Private ReadOnly _tables As New Tables()

        Public ReadOnly Property Tables As Tables
            Get
                Return _tables
            End Get
        End Property
    End Class

    ' The report's tables. Without a layout file a table exists once it is named or reached by index.
    Public Class Tables
        Friend ReadOnly All As New List(Of Table)

        Default Public ReadOnly Property Item(index As Integer) As Table
            Get
                ' An index past the end adds empty tables named Table1, Table2 and so on here; in
                ' Crystal Reports the collection holds only the tables of the loaded layout.
                Do While All.Count <= index
                    All.Add(New Table("Table" & (All.Count + 1)))
                Loop
                Return All(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Table
            Get
                For Each t In All
                    If String.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase) Then Return t
                Next
                All.Add(New Table(name))
                Return All(All.Count - 1)
            End Get
        End Property

        Friend Function ForData(data As Object) As Table
            Dim name = "Table"
            If TypeOf data Is DataView Then name = DirectCast(data, DataView).Table.TableName
            If TypeOf data Is DataTable Then name = DirectCast(data, DataTable).TableName
            Return Item(name)
        End Function

        Friend Sub Clear()
            All.Clear()
        End Sub
    End Class

    Public Class Table
        Friend ReadOnly Name As String
        Private _data As Object

        Friend Sub New(name As String)
            Me.Name = name
        End Sub

        Public Sub SetDataSource(val As Object)
            _data = val
        End Sub

        ' The rows given, as a view: a DataTable's default view, a DataView itself, or one "Value" column per item.
        Friend Function View() As DataView
            If _data Is Nothing Then Return Nothing
            If TypeOf _data Is DataView Then Return DirectCast(_data, DataView)
            If TypeOf _data Is DataTable Then Return DirectCast(_data, DataTable).DefaultView
            If TypeOf _data Is DataSet AndAlso DirectCast(_data, DataSet).Tables.Count > 0 Then Return DirectCast(_data, DataSet).Tables(0).DefaultView
            Dim t As New DataTable(Name)
            t.Columns.Add("Value")
            ' Here a list of other objects becomes one text column of their ToString values;
            ' Crystal Reports maps the objects' properties to the table's fields.
            If TypeOf _data Is IEnumerable Then
                For Each o In DirectCast(_data, IEnumerable)
                    t.Rows.Add(Convert.ToString(o))
                Next
            End If
            Return t.DefaultView
        End Function
    End Class

End Namespace
