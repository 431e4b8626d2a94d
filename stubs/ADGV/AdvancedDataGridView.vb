' Stands in for Zuby.ADGV.AdvancedDataGridView, which no registry serves: a DataGridView with the
' switches the designers set. Its filter and sort menus are not used by the program and not here.
Imports System.Windows.Forms

Namespace Zuby.ADGV

    Public Class AdvancedDataGridView
        Inherits DataGridView

        Public Property FilterAndSortEnabled As Boolean = True
        Public Property FilterStringChangedInvokeBeforeDatasourceUpdate As Boolean = True
        Public Property SortStringChangedInvokeBeforeDatasourceUpdate As Boolean = True
    End Class

End Namespace
