' Loads a comma-separated text file from the path in T_Directory into a four-column table, using
' its first line as column names, and shows the table in the DG grid.
Imports System.IO
Imports Microsoft.Reporting.WinForms
Imports Microsoft.Reporting.WinForms.LocalReport
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Web
Imports RestSharp
Imports Newtonsoft.Json
Imports CrystalDecisions.ReportSource
Imports DevExpress.XtraBars

Partial Public Class Frm_Import_Excel
    Inherits System.Windows.Forms.Form

    Private Sub B_Import_Other_Details_Click(sender As Object, e As EventArgs) Handles B_Import_Other_Details.Click
        Dim data As String = ""
        Dim Directory As String = T_Directory.Text

        ' The Using block closes the file even when a short line or an empty file makes the
        ' parsing below throw.
        Using reader As New StreamReader(Directory)

        Dim MyTable As New System.Data.DataTable
        ' An empty file makes ReadLine return Nothing, so the Split call throws; the header line
        ' needs at least four fields, and any extra fields are ignored.
        Dim list As String() = reader.ReadLine().Split(CType(",", Char()))
        MyTable.Columns.AddRange(New System.Data.DataColumn() {New System.Data.DataColumn(list(0)), New System.Data.DataColumn(list(1)), New System.Data.DataColumn(list(2)), New System.Data.DataColumn(list(3))})

        While Not reader.EndOfStream
            ' For example, "a,b,c,d,e" yields five fields and only a to d are stored, while a line
            ' with fewer than four fields throws at the next index.
            list = reader.ReadLine().Split(CType(",", Char()))

            Dim row As System.Data.DataRow = MyTable.NewRow()

            row.ItemArray() = New Object() {list(0), list(1), list(2), list(3)}
            MyTable.Rows.Add(row)
        End While

        ' Setting DataSource replaces whatever the grid showed before with this table.
        DG.DataSource = MyTable
        End Using
    End Sub

End Class
