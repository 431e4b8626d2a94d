' Prints the rows of Z_Print_Funds_Transfer as a funds transfer report straight to the cashier
' printer, and shows an on-screen preview instead when that fails. Load reads the table into one
' DataView, which feeds both the CR_Print_Funds_Transfer instance and a report file loaded from
' the Frm_Main.Crystal_Report folder. If the file prints, the form closes itself. If anything in
' the Try throws, the viewer shows the CR_Print_Funds_Transfer instance instead. FormClosed
' releases that instance, so it stays alive for as long as the preview is open.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Configuration
Public Class Frm_Print_Funds_Transfer
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Print_Funds_Transfer
    Dim con As SqlConnection
    Public receiver As String
    Private Sub Frm_Print_Funds_Transfer_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        '=========================================
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)

        '=========================================
        Dim adp As New SqlDataAdapter()
        Dim adp1 As New SqlDataAdapter()
        adp.SelectCommand = New SqlCommand()
        adp.SelectCommand.Connection = con
        adp.SelectCommand.CommandText = "select * from Z_Print_Funds_Transfer "
        Dim ds1 As New DataSet2
        adp.Fill(ds1, "Z_Print_Funds_Transfer")
        ' The printed report and the preview reuse this same view, so both show the same rows.
        objDataView = New DataView(ds1.Tables("Z_Print_Funds_Transfer"))
        objXrpFilter.SetDataSource(objDataView)

        Dim Report As ReportDocument = Nothing
        Try
            Report = New ReportDocument()

            ' The folder prefix is joined to the file name by plain concatenation, so it must end
            ' with a path separator.
            Report.Load(Frm_Main.Crystal_Report + "CR_Print_Funds_Transfer.rpt")
            Report.SetDataSource(objDataView)
            Report.Refresh()

            Dim printerSettings As New PrinterSettings
            Dim pageSettings As New PageSettings

            printerSettings.PrinterName = Frm_Main.Printer_Cashier
            Report.PrintToPrinter(printerSettings, pageSettings, False)
            Report.Close()
            Report.Dispose()

            Report.Close()
            Report.Dispose()

            CrystalReportViewer1.ReportSource = Nothing
            CrystalReportViewer1.Refresh()
            Me.Close()

        Catch ex As Exception

            If Report IsNot Nothing Then
                Report.Close()
                Report.Dispose()
            End If

            CrystalReportViewer1.ReportSource = objXrpFilter
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()

        End Try

    End Sub

    Private Sub Frm_Print_Funds_Transfer_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
