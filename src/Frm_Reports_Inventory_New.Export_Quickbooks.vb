Imports System.IO

Partial Public Class Frm_Reports_Inventory_New
    Inherits System.Windows.Forms.Form

    Private Sub CB_Price_Range_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Price_Range.SelectedIndexChanged

    End Sub

    Private Sub B_Export2_Click(sender As Object, e As EventArgs) Handles B_Export2.Click
        Dim DestDir As String = Frm_Main.Export_CSV_Directory
        If Not Directory.Exists(DestDir) Then Directory.CreateDirectory(DestDir)

        Dim svtime As String
        Dim endtime As String

        'save
        svtime = Now
        'to date format
        endtime = Now
        ' Day, month, year, then 24-hour hour, minutes and seconds, so the
        ' stamp is 14 digits.
        endtime = CDate(endtime).ToString("ddMMyyyyHHmmss")

        ' The directory setting is joined without a separator, so it must end with one.
        Dim path As String = Frm_Main.Export_CSV_Directory & "Inventory_" & endtime & ".csv"
        'Delete file below
        Try
            ' AppendText adds to an existing file, so an old file with this name is removed first.
            ' Any error here is ignored.
            System.IO.File.Delete(path)

        Catch
        End Try
        ' Any error below is reported, so the success message and folder only appear when every
        ' row was written.
        Dim file As System.IO.StreamWriter = Nothing
        Try
            Dim colname As String = ""
            'file location to path above
            file = System.IO.File.AppendText(path)

            If System.IO.File.Exists(path) = True Then

                ' The header has 17 columns, and each row writes 17 fields: 16 with trailing
                ' commas and a last empty one.
                file.Write("Product/Service Name,Sales Description,SKU,Type,Sales Price / Rate,Tax on Sales,Price / Rate Includes Tax,Income Account,Purchase Description,Purchase Cost, Tax on Purchases,Purchase Cost Includes Tax,Expense Account,Quantity on Hand,Reorder Point,Inventory Asset Account,Quantity as-of Date")
                file.Write(Environment.NewLine)
                Dim rows As String
                rows = DG.RowCount - 1
                Dim F1 As Integer = 0
                ' The check runs before each row, so rows 0 to RowCount-2 are written and the last
                ' grid row is never exported.
                Do While F1 < DG.RowCount - 1
                    ' Values are written unquoted, so a comma inside a cell shifts the columns
                    ' after it.
                    file.Write(DG.Item("Category", F1).Value.ToString & ",")
                    file.Write(DG.Item("Description", F1).Value.ToString & ",")

                    file.Write(DG.Item("Barcode", F1).Value.ToString & ",")
                    file.Write(DG.Item("Inventory_Type", F1).Value.ToString & ",")

                    file.Write(DG.Item("Total Selling", F1).Value.ToString & ",")
                    '"Tax on Sales,"
                    file.Write("" & ",")

                    file.Write("" & ",")
                    '"Income Account,"
                    file.Write("" & ",")
                    file.Write(DG.Item("Description", F1).Value.ToString & ",")

                    file.Write(DG.Item("Total Cost", F1).Value.ToString & ",")
                    '"Tax on Purchases,"
                    file.Write("" & ",")
                    '"Purchase Cost Includes Tax,"
                    file.Write("" & ",")

                    '"Expense Account,"
                    file.Write("" & ",")
                    file.Write(DG.Item("Qty", F1).Value.ToString & ",")

                    '"Reorder Point,"
                    file.Write("" & ",")

                    '"Inventory Asset Account,"
                    file.Write("" & ",")
                    '"Quantity as-of Date"
                    file.Write("")

                    file.Write(Environment.NewLine)

                    F1 = F1 + 1
                Loop

            End If
            file.Close()

            Cls_Other_Functions.LocalizedMsgBox("Export Successfully Done.")
            Process.Start(Frm_Main.Export_CSV_Directory)
        Catch ex As Exception
            If file IsNot Nothing Then file.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message)
        End Try
    End Sub
End Class
