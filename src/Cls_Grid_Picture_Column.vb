' Mono's DataGridView makes no column for a picture (byte array) field of the data bound to it, where Windows makes an
' image column; Windows drops that column again when the grid is bound to other data, and so does this one.
Public Class Cls_Grid_Picture_Column
    ''' <summary>
    ''' Inserts an empty image column named name at index, where Windows has the picture field's column, unless the grid
    ''' has that column; it is removed at the grid's next binding, as Windows removes the columns it generated.
    ''' </summary>
    Public Shared Sub Add(grid As DataGridView, name As String, index As Integer)
        If grid.Columns(name) IsNot Nothing Then Return
        Dim column As New DataGridViewImageColumn With {.Name = name}
        grid.Columns.Insert(index, column)
        Dim drop As EventHandler = Nothing
        drop = Sub()
                   RemoveHandler grid.DataSourceChanged, drop
                   If column.DataGridView Is grid Then grid.Columns.Remove(column)
               End Sub
        AddHandler grid.DataSourceChanged, drop
    End Sub
End Class
