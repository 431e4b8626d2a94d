' Mono's DataGridView makes no column for a picture (byte array) field of the data bound to it, where Windows makes an
' image column; Windows drops that column again when the grid is bound to other data, and so does this one.
Public Class Cls_Grid_Picture_Column
    ''' <summary>
    ''' Inserts an empty image column named name where Windows has the picture field's column, unless the grid has that
    ''' column; it is removed at the grid's next binding, as Windows removes the columns it generated.
    ''' </summary>
    Public Shared Sub Add(grid As DataGridView, name As String)
        If grid.Columns(name) IsNot Nothing Then Return
        Dim column As New DataGridViewImageColumn With {.Name = name}
        grid.Columns.Insert(WindowsIndex(grid, name), column)
        Dim drop As EventHandler = Nothing
        drop = Sub()
                   RemoveHandler grid.DataSourceChanged, drop
                   If column.DataGridView Is grid Then grid.Columns.Remove(column)
               End Sub
        AddHandler grid.DataSourceChanged, drop
    End Sub

    ''' <summary>
    ''' Disposes the images in the grid's given column (the second by default); the new row's placeholder is a shared image,
    ''' so it is never disposed.
    ''' </summary>
    Public Shared Sub Dispose_Images(grid As DataGridView, Optional col As Integer = 1)
        For Each r As DataGridViewRow In grid.Rows
            If Not r.IsNewRow AndAlso r.Cells.Count > col AndAlso TypeOf r.Cells(col).Value Is Image Then CType(r.Cells(col).Value, Image).Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Windows makes a column per field of the bound table, in field order, after the designer's columns: the picture
    ''' field's column follows the column of the field before it (or precedes that of the field after it).
    ''' </summary>
    Private Shared Function WindowsIndex(grid As DataGridView, name As String) As Integer
        Dim table As DataTable = TryCast(grid.DataSource, DataTable)
        If table Is Nothing AndAlso TypeOf grid.DataSource Is DataView Then table = DirectCast(grid.DataSource, DataView).Table
        Dim at As Integer = If(table Is Nothing, -1, table.Columns.IndexOf(name))
        If at < 0 Then Return grid.Columns.Count
        Dim columnOf = Function(field As String) grid.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.DataPropertyName = field OrElse c.Name = field)
        For i As Integer = at - 1 To 0 Step -1
            Dim before As DataGridViewColumn = columnOf(table.Columns(i).ColumnName)
            If before IsNot Nothing Then Return before.Index + 1
        Next
        For i As Integer = at + 1 To table.Columns.Count - 1
            Dim after As DataGridViewColumn = columnOf(table.Columns(i).ColumnName)
            If after IsNot Nothing Then Return after.Index
        Next
        Return grid.Columns.Count
    End Function
End Class
