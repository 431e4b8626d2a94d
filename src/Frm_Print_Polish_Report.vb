' Shows a polish sales report and can email it as a PDF. On load, the form pulls every row of
' Z_Sales_Report paired with the Display table into the typed DataSet2. It binds those rows to the
' CR_Polish_Report instance, which the viewer then shows. The email button exports that same bound
' instance to a timestamped PDF and hands it to C_Send_Email with the caller-set Email address.
' Load must therefore run before the button, or there is nothing bound to export.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Public Class Frm_Print_Polish_Report
    Public InvoiceID, file_name_dir, Email, Email_Flag As String
    Public Bulk_ID, Total_SMS As String
    ''' <summary>
    ''' One report instance is shared by load and by the email button, so the exported PDF holds the
    ''' same data the viewer shows.
    ''' </summary>
    Dim objXrpFilter As New CR_Polish_Report
    Dim con As SqlConnection
    Public receiver As String
    Private objDataView As DataView

    Private Sub Frm_Print_Polish_Report_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)
        Me.CrystalReportViewer1.Refresh()
        Me.CrystalReportViewer1.RefreshReport()
        con = New SqlClient.SqlConnection
        ' The connection string is read by position as the first appSettings entry, so reordering
        ' the config entries changes which database is used.
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get(0)
        Dim SDA1 As New SqlClient.SqlDataAdapter
        Dim SDA2 As New SqlClient.SqlDataAdapter
        SDA1.SelectCommand = New SqlClient.SqlCommand
        SDA1.SelectCommand.Connection = con

        ' The comma join has no condition, so each sales row is paired with each Display row: 4
        ' sales rows and 1 Display row give 4 result rows, each carrying the Display columns.
        SDA1.SelectCommand.CommandText = "select * from Z_Sales_Report,Display "
        Dim DataSet12 As New DataSet2
        ' Fill opens and closes the still-closed connection by itself, and the table name must
        ' match the DataSet2 table the report reads.
        SDA1.Fill(DataSet12, "Z_Sales_Report")
        objDataView = New DataView(DataSet12.Tables("Z_Sales_Report"))
        objXrpFilter.SetDataSource(objDataView)

        Me.CrystalReportViewer1.ReportSource = objXrpFilter
        Me.CrystalReportViewer1.Refresh()
        Me.CrystalReportViewer1.RefreshReport()
        Me.CrystalReportViewer1.Refresh()
        Me.CrystalReportViewer1.RefreshReport()
        Me.CrystalReportViewer1.Refresh()
        Me.CrystalReportViewer1.RefreshReport()
        Me.CrystalReportViewer1.Refresh()
        Me.CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub B_Email_Click(sender As Object, e As EventArgs) Handles B_Email.Click

        file_name_dir = Frm_Main.Invoice_Directory
        If Not System.IO.Directory.Exists(file_name_dir) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If
        ' The name is appended straight onto the directory, so Invoice_Directory needs a trailing
        ' separator; the 14-digit second-level timestamp means two clicks within one second reuse
        ' the same file name.
        file_name_dir &= "SERVICES_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"
        Try
            Dim crExportOptions As ExportOptions
            Dim crDiskFileDestinationOptions As New  _
                                                DiskFileDestinationOptions()
            Dim crFormatTypeOptions As New PdfRtfWordFormatOptions()
            crDiskFileDestinationOptions.DiskFileName = file_name_dir
            ' The report's own ExportOptions object is edited in place, which is what makes the
            ' following Export call write a PDF to disk.
            crExportOptions = objXrpFilter.ExportOptions
            With crExportOptions
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = crDiskFileDestinationOptions
                .FormatOptions = crFormatTypeOptions
            End With
            objXrpFilter.Export()
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            Exit Sub
        End Try
        'Send Email         
        Dim mailSubject As String = Frm_Main.Business_Name & " - Service Details"
        Dim mailMsg As String = "Dear Client,

Attached you may find your Service details in PDF format.

Best Regards,

" & Frm_Main.Business_Name & "




       Powered by BrimeLia www.vendor.example +15550100"
        ' Sends the subject, body and exported PDF path to the address held in Email.
        Call C_Send_Email.Fn_Send_Email("1", mailSubject, mailMsg, file_name_dir, Email)
    End Sub
End Class
