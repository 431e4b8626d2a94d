' Shows the current quotation in a Crystal Reports viewer and exports it to PDF, either to open
' the export folder or to e-mail the file. Load reads the invoice header and detail rows for
' Frm_Main.Counter into a DataSet2 table. It binds them to one of two report objects, chosen by
' Frm_Main.Business_Name. Export_Invoice later exports that same report object, so it depends on
' Load having set its data source. It leaves the full PDF path in file_name_dir for the e-mail
' handler to attach.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Public Class Frm_Print_Quotation_A4
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Quotation_A4
    Dim objXrpFilter_Crown As New CR_Quotation_Crown_Jewelers
    Dim con As SqlConnection
    Public receiver As String
    Public file_name_dir As String
    Public Email As String
    Public Email_Flag As String
    Public Bulk_ID As String
    Public Total_SMS As String
    Public InvoiceID As String
    Private Sub Frm_Print_Quotation_A4_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        con = New SqlClient.SqlConnection
        ' The connection string is the first appSettings entry; Fill opens and closes the
        ' connection by itself, so it is never opened here.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim DA As New SqlClient.SqlDataAdapter

        Dim Co As New SqlClient.SqlDataAdapter
        Dim ds_item As DataSet2
        DA.SelectCommand = New SqlClient.SqlCommand
        DA.SelectCommand.Connection = con
        ' Logo and Display have no join condition, so every header and detail row for the counter
        ' is paired with every row of those two tables; header and details are filtered by the
        ' same counter value.
        DA.SelectCommand.CommandText = "select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter=@Counter and ZZ.Counter =@Counter 
            "
        DA.SelectCommand.Parameters.AddWithValue("@Counter", Frm_Main.Counter)

        ds_item = New DataSet2
        DA.Fill(ds_item, "Consignment_DT")

        objDataView = New DataView(ds_item.Tables("Consignment_DT"))
        Dim oRpt As New ReportDocument

        ' The business name must match this exact text to pick the alternate layout; the same test
        ' in Export_Invoice must stay in step so the exported report is the one that received
        ' data.
        If Frm_Main.Business_Name = "Crown Jewellers" Then
            objXrpFilter_Crown.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_Crown

        Else
            objXrpFilter.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter

        End If
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
        oRpt.Close()
        oRpt.Dispose()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Export_Invoice()
        ' Opening the directory path through the shell shows the export folder even if the export
        ' above failed.
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    Private Sub B_Email_Click(sender As System.Object, e As System.EventArgs) Handles B_Email.Click
        Export_Invoice()
        ' If the export wrote no file, nothing is sent; otherwise the PDF path is passed along
        ' with Email.
        If Not File.Exists(file_name_dir) Then Return
        Dim subject As String = Frm_Main.Soft_Name & " - Quotation Details"
        Dim body As String = "Dear Client,

Attached you may find your Quotation details in PDF format.

Best Regards,

" & Frm_Main.Business_Name & "




       Powered by BrimeLia www.vendor-site.example +10000000000"

        C_Send_Email.Fn_Send_Email("1", subject, body, file_name_dir, Email)
    End Sub
    Sub Export_Invoice()
        file_name_dir = Frm_Main.Invoice_Directory
        If Not System.IO.Directory.Exists(file_name_dir) Then

            System.IO.Directory.CreateDirectory(file_name_dir)

        End If

        ' The name is appended straight onto the directory, so Invoice_Directory must end with a
        ' path separator. The result is QUOTE, then InvoiceID, an underscore, a 14-digit
        ' yyyyMMddHHmmss timestamp and .pdf. For example, InvoiceID 25 gives QUOTE25_ followed by
        ' the timestamp.
        file_name_dir &= "QUOTE" & InvoiceID & "_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"

        Try

            Dim myCrDiskFileDestinationOptions As New DiskFileDestinationOptions
            ' The PdfRtfWordFormatOptions are left at their defaults, so the whole report is
            ' exported.
            Dim myCrFormatTypeOptions As New PdfRtfWordFormatOptions
            Dim myCrExportOptions As ExportOptions
            myCrDiskFileDestinationOptions.DiskFileName = file_name_dir

            If Frm_Main.Business_Name = "Crown Jewellers" Then

                myCrExportOptions = objXrpFilter_Crown.ExportOptions

                With myCrExportOptions
                    .ExportDestinationType = ExportDestinationType.DiskFile
                    .ExportFormatType = ExportFormatType.PortableDocFormat
                    .DestinationOptions = myCrDiskFileDestinationOptions
                    .FormatOptions = myCrFormatTypeOptions
                End With
                objXrpFilter_Crown.Export()
            Else

                myCrExportOptions = objXrpFilter.ExportOptions

                With myCrExportOptions
                    .ExportDestinationType = ExportDestinationType.DiskFile
                    .ExportFormatType = ExportFormatType.PortableDocFormat
                    .DestinationOptions = myCrDiskFileDestinationOptions
                    .FormatOptions = myCrFormatTypeOptions
                End With
                objXrpFilter.Export()
            End If
        Catch ex As Exception
            ' Errors are shown and not rethrown, so callers still go on to open the folder; the
            ' e-mail is sent only if the PDF file exists.
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
        End Try

    End Sub
End Class
