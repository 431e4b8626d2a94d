' Renders the current invoice through Crystal Reports. On load it queries the invoice header,
' detail, logo and display rows for Frm_Main.Counter, prints them to the cashier printer, then
' closes the form. The email handler exports the same loaded rows to a timestamped PDF, using a
' report picked by business name or invoice layout, and hands the file and the Email address to
' the mail helper. objDataView is the shared state: Load fills it, and the export relies on it.
' The six report objects live as long as the form and are released when it closes.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Configuration
Imports System.Drawing.Printing

Public Class Frm_Print_Invoice_Receipt

    ''' <summary>
    ''' Filled in Load and reused by every export branch, so the emailed PDF shows exactly the rows
    ''' that were printed.
    ''' </summary>
    Dim objDataView As DataView
    Dim objXrpFilter As CR_Invoice_DS = New CR_Invoice_DS
    Dim objXrpFilter_Temp1 As CR_Invoice_Template1 = New CR_Invoice_Template1
    Dim objXrpFilter_Temp2 As CR_Invoicee_Template2 = New CR_Invoicee_Template2
    Dim objXrpFilter_Temp3 As CR_Invoice_Template3 = New CR_Invoice_Template3
    Dim objXrpFilter1 As CR_Invoice_A4 = New CR_Invoice_A4
    Dim objXrpFilter_BRALETO As CR_Invoice_BraleTo = New CR_Invoice_BraleTo

    ''' <summary>
    ''' Built in Load and used only by the data adapter, which opens and closes it around Fill.
    ''' </summary>
    Dim con As SqlConnection

    Public receiver As String
    ''' <summary>
    ''' Starts as the invoice directory and ends as the full PDF path, which is then passed to the
    ''' mail helper as the attachment.
    ''' </summary>
    Public file_name_dir As String
    Public Email As String
    Public Email_Flag As String
    Public Bulk_ID As String
    Public Total_SMS As String
    Public InvoiceID As String

    Private Sub B_Email_Click(sender As Object, e As EventArgs) Handles B_Email.Click

        '=========================================
        'Save Report into a PDF file
        '=========================================
        file_name_dir = Frm_Main.Invoice_Directory
        ' CreateDirectory also creates any missing parent folders, so a fresh install does not
        ' fail on export.
        If Not IO.Directory.Exists(file_name_dir) Then
            IO.Directory.CreateDirectory(file_name_dir)
        End If

        ' Plain concatenation, so Invoice_Directory must end with a separator. For example,
        ' "C:\Inv\" with InvoiceID 42 gives "C:\Inv\INV42_<yyyyMMddHHmmss>.pdf". Two exports of
        ' one invoice within the same second get the same name.
        file_name_dir &= "INV" & InvoiceID & "_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"

        Try
            Dim ReportExportOptions As ExportOptions
            Dim DiskFileDestinationOptions As New DiskFileDestinationOptions()
            Dim FormatOptions As New PdfRtfWordFormatOptions()
            ' A single destination and one set of format options are shared by whichever report
            ' branch runs below.
            DiskFileDestinationOptions.DiskFileName = file_name_dir

            ' The BRALETO business name takes priority over any Invoice_Layout setting.
            If Frm_Main.Business_Name = "BRALETO" Then
                ReportExportOptions = objXrpFilter_BRALETO.ExportOptions
                With ReportExportOptions
                    .ExportDestinationType = ExportDestinationType.DiskFile
                    .ExportFormatType = ExportFormatType.PortableDocFormat
                    .DestinationOptions = DiskFileDestinationOptions
                    .FormatOptions = FormatOptions
                End With
                objXrpFilter_BRALETO.SetDataSource(objDataView)
                objXrpFilter_BRALETO.Export()

            ElseIf Frm_Main.Invoice_Layout = "Template1" Then
                ReportExportOptions = objXrpFilter_Temp1.ExportOptions

                With ReportExportOptions
                    .ExportDestinationType = ExportDestinationType.DiskFile
                    .ExportFormatType = ExportFormatType.PortableDocFormat
                    .DestinationOptions = DiskFileDestinationOptions
                    .FormatOptions = FormatOptions
                End With
                objXrpFilter_Temp1.SetDataSource(objDataView)
                objXrpFilter_Temp1.Export()

            ElseIf Frm_Main.Invoice_Layout = "Template2" Then
                ReportExportOptions = objXrpFilter_Temp2.ExportOptions

                With ReportExportOptions
                    .ExportDestinationType = ExportDestinationType.DiskFile
                    .ExportFormatType = ExportFormatType.PortableDocFormat
                    .DestinationOptions = DiskFileDestinationOptions
                    .FormatOptions = FormatOptions
                End With
                objXrpFilter_Temp2.SetDataSource(objDataView)
                objXrpFilter_Temp2.Export()

            ElseIf Frm_Main.Invoice_Layout = "Template3" Then
                ReportExportOptions = objXrpFilter_Temp3.ExportOptions

                With ReportExportOptions
                    .ExportDestinationType = ExportDestinationType.DiskFile
                    .ExportFormatType = ExportFormatType.PortableDocFormat
                    .DestinationOptions = DiskFileDestinationOptions
                    .FormatOptions = FormatOptions
                End With
                objXrpFilter_Temp3.SetDataSource(objDataView)
                objXrpFilter_Temp3.Export()

            ElseIf Frm_Main.Invoice_Layout = "A4" Then
                ReportExportOptions = objXrpFilter1.ExportOptions

                With ReportExportOptions
                    .ExportDestinationType = ExportDestinationType.DiskFile
                    .ExportFormatType = ExportFormatType.PortableDocFormat
                    .DestinationOptions = DiskFileDestinationOptions
                    .FormatOptions = FormatOptions
                End With
                objXrpFilter1.SetDataSource(objDataView)
                objXrpFilter1.Export()
            Else
                ' The fallback report already got objDataView in Load, so this branch exports
                ' without setting its data source again.
                ReportExportOptions = objXrpFilter.ExportOptions

                With ReportExportOptions
                    .ExportDestinationType = ExportDestinationType.DiskFile
                    .ExportFormatType = ExportFormatType.PortableDocFormat
                    .DestinationOptions = DiskFileDestinationOptions
                    .FormatOptions = FormatOptions
                End With
                objXrpFilter.Export()
            End If

        Catch ex As Exception
            ' On any export failure the method returns before the email is built, so no email goes
            ' out without a finished PDF.
            LocalizedMsgBox(ex.ToString)
            Exit Sub
        End Try

        Dim subject As String = Frm_Main.Soft_Name & " - Purchase Details"
        Dim body As String = "Dear Client," & vbNewLine &
            vbNewLine & "Attached you may find your purchase details in PDF format." & vbNewLine &
            vbNewLine & "Best Regards," & vbNewLine &
            vbNewLine & Frm_Main.Business_Name & vbNewLine &
             vbNewLine & vbNewLine &
             vbNewLine & vbNewLine &
             "       Powered by BrimeLia www.brimelia.example +000 00 000000"

        ' The PDF path written above is the attachment; if the export throws, this call is never
        ' reached.
        C_Send_Email.Fn_Send_Email("1", subject, body, file_name_dir, Email)
    End Sub

    Private Sub Frm_Print_Invoice_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Language and layout are applied before the query runs, although the form closes again
        ' within this same handler.
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        con = New SqlConnection
        ' Takes the first entry in appSettings as the connection string, so the order of entries
        ' in the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim odapt As New SqlDataAdapter
        Dim odapt1 As New SqlDataAdapter

        '--------------------------- Define which part will go to the report -----------------------------
        odapt.SelectCommand = New SqlCommand
        odapt.SelectCommand.Connection = con

        ' Logo and Display have no join condition, so every matching invoice header and detail
        ' pair is combined with each row of those two tables.
        odapt.SelectCommand.CommandText() = "select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter=@Counter and ZZ.Counter =@Counter 
            "
        ' A null Counter is replaced so the parameter always carries a value; both the header and
        ' the detail filter use this one parameter.
        odapt.SelectCommand.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))

        Dim cReport As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim dsreport As New DataSet3

        ' All joined columns land in the single "Z_Invoice" table of DataSet3, which is the table
        ' every report binds to.
        odapt.Fill(dsreport, "Z_Invoice")

        objDataView = New DataView(dsreport.Tables("Z_Invoice"))

        objXrpFilter.SetDataSource(objDataView)

        cReport = New CrystalDecisions.CrystalReports.Engine.ReportDocument

        ' Reads the checkbox state on the sales order form, which selects the split-charges layout
        ' for the printed copy only.
        If Frm_Operations_Sales_Order.CB_Split_Charges.Checked = True Then
            cReport.Load(Frm_Main.Crystal_Report & "CR_Invoice_DS_Split.rpt")
        Else
            cReport.Load(Frm_Main.Crystal_Report & "CR_Invoice_DS.rpt")
        End If

        cReport.SetDataSource(objDataView)
        cReport.Refresh()


        'CR PRINT
        Dim printerSettings As PrinterSettings = New PrinterSettings()
        Dim pageSettings As PageSettings = New PageSettings()

        ' Only the printer name is set, so copies, paper and margins come from that printer's
        ' defaults.
        printerSettings.PrinterName = Frm_Main.Printer_Cashier

        ' Prints one uncollated copy synchronously before the document is closed and disposed.
        cReport.PrintToPrinter(printerSettings, pageSettings, False)
        cReport.Close()
        cReport.Dispose()

        ' Closing here triggers FormClosed, which disposes the six form-level reports.
        Me.Close()

    End Sub

    Private Sub Frm_Print_Invoice_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Releases each report created with the form, including any that were never loaded or
        ' exported.
        For Each rpt As ReportDocument In New ReportDocument() {objXrpFilter, objXrpFilter_Temp1, objXrpFilter_Temp2, objXrpFilter_Temp3, objXrpFilter1, objXrpFilter_BRALETO}
            rpt.Close()
            rpt.Dispose()
        Next
    End Sub

End Class
