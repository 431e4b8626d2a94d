' Attaches a RowChanging handler to three typed tables of DataSet3; ADO.NET raises that event
' before a row change is applied, and none of these handlers alters or rejects the change.
Partial Class DataSet3
    Partial Public Class DataTableHavingCashReportDetailsOfCashReportDataTable
        ''' <summary>
        ''' Handles Me wires this handler to the table's own event when the table is created, so no
        ''' AddHandler call is needed.
        ''' </summary>
        Private Sub DataTableHavingCashReportDetailsOfCashReportDataTable_DataTableHavingCashReportDetailsOfCashReportRowChanging(ByVal sender As System.Object, ByVal e As DataTableHavingCashReportDetailsOfCashReportRowChangeEvent) Handles Me.DataTableHavingCashReportDetailsOfCashReportRowChanging

        End Sub

    End Class

    Partial Public Class End_Day_Summary_StatusDataTable
        Private Sub End_Day_Summary_StatusDataTable_End_Day_Summary_StatusRowChanging(ByVal sender As System.Object, ByVal e As End_Day_Summary_StatusRowChangeEvent) Handles Me.End_Day_Summary_StatusRowChanging

        End Sub

    End Class

    Partial Public Class Z_InventoryDataTable
        Private Sub Z_InventoryDataTable_Z_InventoryRowChanging(ByVal sender As System.Object, ByVal e As Z_InventoryRowChangeEvent) Handles Me.Z_InventoryRowChanging

        End Sub

    End Class

End Class
