' Prints the order report to the printer named by Frm_Main.Printer_Orders_1, but only when that
' name appears among the installed printers.
Imports System.Drawing.Printing

Public Class Frm_Print_Client_PV_Order
    Private Sub Frm_Print_Client_PV_Order_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CrystalReportViewer1.Refresh()
        Me.CrystalReportViewer1.RefreshReport()

        Try
            Dim installedPrinters = PrinterSettings.InstalledPrinters
            ' If no installed printer matches, nothing is printed and the form stays open showing
            ' the viewer; any exception is swallowed silently.
            For Each printer In installedPrinters
                Dim prt As String = CType(printer, String)
                If prt = Frm_Main.Printer_Orders_1 Then
                    Me.CRClient_PV_Order1.PrintOptions.PrinterName = Frm_Main.Printer_Orders_1
                    ' Prints one collated copy of pages 1 through 10.
                    Me.CRClient_PV_Order1.PrintToPrinter(1, True, 1, 10)
                    Me.CRClient_PV_Order1.Close()
                    Me.CRClient_PV_Order1.Dispose()
                    Me.Close()
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CRClient_PV_Order1_InitReport(sender As Object, e As EventArgs) Handles CRClient_PV_Order1.InitReport

    End Sub
End Class
