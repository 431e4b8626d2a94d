' Prints the current quotation as a receipt straight to the cashier printer and closes, falling
' back to on-screen display if that fails. Load runs the same invoice query as the A4 quotation
' into a DataSet2 table. It binds the data to the embedded report first, then tries printing a
' report file loaded from disk.
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Public Class Frm_Print_Quotation_Receipt
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Quotation_Receipt
    Dim con As SqlConnection
    Public receiver As String
    Public file_name_dir As String
    Public Email As String
    Public Email_Flag As String
    Public Bulk_ID As String
    Public Total_SMS As String
    Public InvoiceID As String
    Private Sub B_Email_Click(sender As System.Object, e As System.EventArgs) Handles B_Email.Click

    End Sub

    Private Sub Frm_Print_Quotation_Receipt_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Language, layout and hover translations are applied before the data is loaded and the
        ' report is bound.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlClient.SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim DA As New SqlClient.SqlDataAdapter

        Dim Co As New SqlClient.SqlDataAdapter
        Dim ds_item As DataSet2
        DA.SelectCommand = New SqlClient.SqlCommand
        DA.SelectCommand.Connection = con
        DA.SelectCommand.CommandText = "select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter=@Counter and ZZ.Counter =@Counter 
            "
        DA.SelectCommand.Parameters.AddWithValue("@Counter", Frm_Main.Counter)

        ds_item = New DataSet2
        DA.Fill(ds_item, "Consignment_DT")

        objDataView = New DataView(ds_item.Tables("Consignment_DT"))
        ' The embedded report gets its data before the Try so the Catch branch can show it without
        ' running the query again.
        objXrpFilter.SetDataSource(objDataView)
        Dim oRpt As New ReportDocument
        Try
            ' Frm_Main.Crystal_Report is concatenated with the file name, so it must end with a
            ' path separator; a missing file, a bad printer name or a print error all land in the
            ' Catch.
            oRpt.Load(Frm_Main.Crystal_Report & "CR_Quotation_Receipt.rpt")
            oRpt.SetDataSource(objDataView)
            oRpt.Refresh()
            Dim PrinterSetting As New PrinterSettings
            Dim PageSetting As New PageSettings

            PrinterSetting.PrinterName = Frm_Main.Printer_Cashier

            ' Printing uses default page settings and no collation, and the form closes right
            ' after it.
            oRpt.PrintToPrinter(PrinterSetting, PageSetting, False)

            oRpt.Close()
            oRpt.Dispose()
            Close()
        Catch ex As Exception

            CrystalReportViewer1.ReportSource = objXrpFilter
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            oRpt.Close()
            oRpt.Dispose()
        End Try
    End Sub
End Class
