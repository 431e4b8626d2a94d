' Sends the D_CS variant of the special-order report directly to the cashier printer, then closes
' the form. The data is one DataView built from the invoice and Display tables, shared by an
' embedded CR_SO_D_CS instance and a file copy loaded from the report folder. Should printing
' throw, the embedded instance appears in the viewer and the form stays open. The embedded report
' is freed when the form is disposed rather than when it closes.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports CrystalDecisions
Imports QRCoder
Imports RestSharp
Imports System.Configuration

Public Class Frm_Print_SO_D_CS
    Public InvoiceID, file_name_dir, Email, Email_Flag, Bulk_ID, Total_SMS As String

    'Crystal Report Send To printer----------------------------------
    Private objDataView As DataView
    ''' <summary>
    ''' Backs the viewer fallback and lives until the form's Disposed event.
    ''' </summary>
    Private objXrpFilter As CR_SO_D_CS = New CR_SO_D_CS
    Dim con As SqlConnection
    Public receiver As String

    Private Sub Frm_Print_SO_D_CS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlConnection
        ' Reads the connection string from the first appSettings entry.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim sda1 As New SqlDataAdapter
        Dim sda2 As New SqlDataAdapter

        sda1.SelectCommand = New SqlCommand
        sda1.SelectCommand.Connection = con
        ' Each invoice row is repeated once per Display row, because no join condition is given.
        sda1.SelectCommand.CommandText = ("select * from Z_Special_Order_Invoice,Display ")
        Dim dataset As New DataSet2
        ' This sits outside the Try, so a database error leaves Load without showing the viewer.
        sda1.Fill(dataset, "Special_Order")
        objDataView = New DataView(dataset.Tables("Special_Order"))
        objXrpFilter.SetDataSource(objDataView)

        Dim cryrpt As New ReportDocument
        Try

            cryrpt.Load(Frm_Main.Crystal_Report & "CR_SO_D_CS.rpt")
            cryrpt.SetDataSource(objDataView)
            cryrpt.Refresh()
            Dim ps As New PrinterSettings
            Dim pagesetup As New PageSettings
            ps.PrinterName = Frm_Main.Printer_Cashier
            ' If this or any earlier step in the Try throws, control goes to the Catch and the
            ' form does not close.
            cryrpt.PrintToPrinter(ps, pagesetup, False)
            cryrpt.Close()
            cryrpt.Dispose()
            Me.Close()
        Catch

            ' The fallback reuses the embedded report that was bound to objDataView before the
            ' Try.
            CrystalReportViewer1.ReportSource = objXrpFilter
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            cryrpt.Close()
            cryrpt.Dispose()

        End Try
    End Sub

    ''' <summary>
    ''' Cleanup is tied to Disposed, so it runs after the form and its viewer are torn down.
    ''' </summary>
    Private Sub Frm_Print_SO_D_CS_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
