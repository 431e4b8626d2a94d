' Prints the instalment data to the cashier printer from a report file and closes the form, or
' shows the embedded CR_Instalment report in the viewer if that fails. Load pulls every Z_MO row
' combined with the Display table into a DataView and binds it to the embedded report. It then
' loads, binds and prints the file copy, which the Finally block releases whenever it was created.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Print_Instalments
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Instalment
    Dim con As SqlConnection
    Public receiver As String
    Private Sub Frm_Print_Instalments_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Auto Translate
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

        'Data To print
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim sql As String
        Dim sdtcmd As New SqlDataAdapter
        Dim dta As New SqlDataAdapter

        ' There is no join condition, so each Z_MO row is paired with every Display row. For
        ' example, 4 Z_MO rows and 1 Display row give 4 rows, while 2 Display rows would give 8.
        sql = "select * from Z_MO,Display "

        dta.SelectCommand = New SqlCommand
        dta.SelectCommand.Connection = con
        dta.SelectCommand.CommandText = sql
        Dim dts As New DataSet2
        dta.Fill(dts, "Z_MO")

        objDataView = New DataView(dts.Tables("Z_MO"))
        objXrpFilter.SetDataSource(objDataView)
        ' Starts as Nothing so the Finally can tell whether construction succeeded before closing
        ' it.
        Dim CR_Instalment As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        Try

            CR_Instalment = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            CR_Instalment.Load(Frm_Main.Crystal_Report & "CR_Instalment.rpt")
            CR_Instalment.SetDataSource(objDataView)
            CR_Instalment.Refresh()

            'Printing 
            Dim printerSettings As New System.Drawing.Printing.PrinterSettings
            Dim pageSettings As New System.Drawing.Printing.PageSettings
            printerSettings.PrinterName = Frm_Main.Printer_Cashier
            CR_Instalment.PrintToPrinter(printerSettings, pageSettings, False)
            ' Closing here raises FormClosed, which releases objXrpFilter, while the Finally below
            ' still releases the file report.
            Me.Close()
            'Viewing 
        Catch
            CrystalReportViewer1.ReportSource = objXrpFilter
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()


        Finally
            If CR_Instalment IsNot Nothing Then
                CR_Instalment.Close()
                CR_Instalment.Dispose()
            End If
        End Try
    End Sub

    Private Sub Frm_Print_Instalments_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub

End Class
