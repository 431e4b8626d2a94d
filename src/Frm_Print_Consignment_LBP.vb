' Builds the LBP consignment report and exports it to PDF as soon as the form loads. Load fills
' the report from a query, fixes a timestamped path under the consignment folder, shows the report
' and writes the PDF there. FormClosed then detaches and releases the report.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Public Class Frm_Print_Consignment_LBP
    Public InvoiceID As String
    Public file_name_dir As String
    Public Email As String
    Public Email_Flag As String
    Public Bulk_ID As String
    Public Total_SMS As String
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Consignment_LBP
    Dim con As SqlConnection
    Public receiver As String

    Private Sub Frm_Print_Consignment_LBP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

        con = New SqlConnection
        con.ConnectionString = (ConfigurationManager.AppSettings.Get(0))
        Dim DA As New SqlDataAdapter
        Dim DA_CR As New SqlDataAdapter
        DA.SelectCommand = New SqlCommand
        DA.SelectCommand.Connection = con
        ' There is no WHERE clause or parameter, so all four tables are combined row by row. Every
        ' invoice and detail row is returned, not just one consignment.
        DA.SelectCommand.CommandText = "select * from Z_Invoice,Z_Invoice_Details,Logo,Display "
        Dim DS As New DataSet2
        DA.Fill(DS, "Consignment_DT")
        objDataView = New DataView(DS.Tables("Consignment_DT"))
        objXrpFilter.SetDataSource(objDataView)
        file_name_dir = "C:\Backoffice\Consignment\"
        If Not Directory.Exists(file_name_dir) Then
            Directory.CreateDirectory(file_name_dir)
        End If
        ' Built like the email form's name: "CONS", InvoiceID, an underscore, a 14-digit time
        ' stamp, then ".pdf".
        file_name_dir = "C:\Backoffice\Consignment\" & "CONS" & InvoiceID & "_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"
        CrystalReportViewer1.ReportSource = objXrpFilter

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

        ' The export runs inside Load, so a PDF is written every time the form opens. An error
        ' only shows a message box and does not stop the form from opening.
        Try
            Dim export_option As CrystalDecisions.Shared.ExportOptions
            Dim Dfd As New CrystalDecisions.Shared.DiskFileDestinationOptions()
            Dim CO_D As New CrystalDecisions.Shared.PdfRtfWordFormatOptions()

            Dfd.DiskFileName = file_name_dir
            export_option = objXrpFilter.ExportOptions()


            With export_option
                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                .DestinationOptions = Dfd
                .FormatOptions = CO_D
            End With

            objXrpFilter.Export()

        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The viewer is detached before the report is closed and disposed, so it no longer refers to a
    ''' released report.
    ''' </summary>
    Private Sub Frm_Print_Consignment_LBP_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
