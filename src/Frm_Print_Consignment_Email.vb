' Shows a consignment as a report preview and saves it as a PDF, which can then be emailed or
' found in the export folder. Load fetches the invoice rows for Frm_Main.Counter and hands them to
' one of five report objects, picked by business name and then by invoice layout. Load also fixes
' the PDF path in file_name_dir. Export_Order writes that same report to the path, and both
' buttons call it. Load must therefore run before either button, and the three selection chains
' must stay in the same order.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Public Class Frm_Print_Consignment_Email
    ''' <summary>
    ''' Set by the caller before the form loads; it is used only to build the PDF file name.
    ''' </summary>
    Public InvoiceID As String
    ''' <summary>
    ''' Holds the folder path for a moment during Load, then the full PDF path that every export
    ''' writes to and the email attaches.
    ''' </summary>
    Public file_name_dir As String
    ''' <summary>
    ''' Recipient address, passed as the last argument of the send call.
    ''' </summary>
    Public Email As String
    Public Email_Flag As String
    Public Bulk_ID As String
    Public Total_SMS As String
    Dim objDataView As DataView
    ''' <summary>
    ''' All five reports are created with the form, but only the one chosen in Load receives a data
    ''' source and is shown or exported.
    ''' </summary>
    Dim objXrpFilter As New CR_Consignment_NewFormat
    Dim objXrpFilter_Ace As New CR_Consignment_ACE
    Dim objXrpFilter_Artemis As New CR_Consignment_Artemis
    Dim objXrpFilter_GalleTro As New CR_Consignment_GalleTro
    Dim objXrpFilter_Pelvaria As New CR_Consignment_Pelvaria
    Dim con As SqlConnection
    Public receiver As String
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_Order()
        ' Opening the folder path starts Explorer there, so the user sees the exported PDF. It
        ' runs even if the export above showed an error.
        Process.Start("C:\Backoffice\Consignment\")
    End Sub
    ''' <summary>
    ''' The order of checks must match the chains in Load, so the report exported is the one that
    ''' received data. Business names are tested before Invoice_Layout, so a named business always
    ''' gets its own report whatever its layout. Errors are shown in a message box and not rethrown,
    ''' so the folder button carries on after a failed export; the email button sends only if the
    ''' file exists.
    ''' </summary>
    Public Sub Export_Order()
        ' The five branches differ only in which report object they use.
        If Frm_Main.Business_Name = "Artemis Luxury" Then
            Try
                Dim export_option As CrystalDecisions.Shared.ExportOptions
                Dim Dfd As New CrystalDecisions.Shared.DiskFileDestinationOptions()
                Dim CO_D As New CrystalDecisions.Shared.PdfRtfWordFormatOptions()
                ' The path was fixed at load time, so every export from the same form writes over
                ' the same file.
                Dfd.DiskFileName = file_name_dir
                ' This returns the report's own options object, so the settings below change the
                ' report before the Export call.
                export_option = objXrpFilter_Artemis.ExportOptions()
                With export_option
                    .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                    .DestinationOptions = Dfd
                    .FormatOptions = CO_D
                End With
                ' A failure here is caught below and only shown, so file_name_dir may not exist
                ' afterwards.
                objXrpFilter_Artemis.Export()
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            End Try
        ElseIf Frm_Main.Business_Name = "Le Petit Briretor" Then
            Try
                Dim export_option As CrystalDecisions.Shared.ExportOptions
                Dim Dfd As New CrystalDecisions.Shared.DiskFileDestinationOptions()
                Dim CO_D As New CrystalDecisions.Shared.PdfRtfWordFormatOptions()
                Dfd.DiskFileName = file_name_dir
                export_option = objXrpFilter_GalleTro.ExportOptions()
                With export_option
                    .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                    .DestinationOptions = Dfd
                    .FormatOptions = CO_D
                End With
                objXrpFilter_GalleTro.Export()
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            End Try
        ElseIf Frm_Main.Business_Name = "Pelvaria Jewelry" Then
            Try
                Dim export_option As CrystalDecisions.Shared.ExportOptions
                Dim Dfd As New CrystalDecisions.Shared.DiskFileDestinationOptions()
                Dim CO_D As New CrystalDecisions.Shared.PdfRtfWordFormatOptions()
                Dfd.DiskFileName = file_name_dir
                export_option = objXrpFilter_Pelvaria.ExportOptions()
                With export_option
                    .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                    .DestinationOptions = Dfd
                    .FormatOptions = CO_D
                End With
                objXrpFilter_Pelvaria.Export()
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            End Try
        ElseIf Frm_Main.Invoice_Layout = "Template_Ace" Then
            Try
                Dim export_option As CrystalDecisions.Shared.ExportOptions
                Dim Dfd As New CrystalDecisions.Shared.DiskFileDestinationOptions()
                Dim CO_D As New CrystalDecisions.Shared.PdfRtfWordFormatOptions()
                Dfd.DiskFileName = file_name_dir
                export_option = objXrpFilter_Ace.ExportOptions()
                With export_option
                    .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                    .DestinationOptions = Dfd
                    .FormatOptions = CO_D
                End With
                objXrpFilter_Ace.Export()
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            End Try
        Else
            ' Fallback for any other business and layout; it uses the default consignment report.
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
        End If
    End Sub
    ''' <summary>
    ''' The export runs first so the attachment path already holds a current PDF. Any exception
    ''' while sending is shown in a message box and not rethrown.
    ''' </summary>
    Private Sub B_Email_Click(sender As Object, e As EventArgs) Handles B_Email.Click
        Export_Order()
        ' The check covers both a failed export and a missing folder; it does not prove that this
        ' click's export succeeded.
        If Not File.Exists(file_name_dir) Then Exit Sub
        Try
            ' Soft_Name and Business_Name are read from the main form at send time, not copied at
            ' load.
            Dim subject As String = Frm_Main.Soft_Name & " - Consignment Details"
            Dim body As String = "Dear Client," & vbNewLine & vbNewLine & "Attached you may find your Consignment details in PDF format." & vbNewLine & vbNewLine & "Best Regards," & vbNewLine & vbNewLine & Frm_Main.Business_Name & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & "       Powered by BrimeLia www.brimelia.example +15550100000"
            ' The PDF path is passed as the attachment and Email as the recipient.
            C_Send_Email.Fn_Send_Email("1", subject, body, file_name_dir, Email)
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub Frm_Print_Consignment_Email_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Language, layout and hover text are applied before data loads, so the translated
        ' controls are ready when the viewer draws.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

        con = New SqlConnection
        ' The connection string is the first appSettings entry by position, so entries must not be
        ' reordered in the config.
        con.ConnectionString = (ConfigurationManager.AppSettings.Get(0))
        Dim DA As New SqlDataAdapter
        Dim DA_CR As New SqlDataAdapter
        DA.SelectCommand = New SqlCommand
        DA.SelectCommand.Connection = con
        ' The two tables are matched only through the same @Counter value. Logo and Display have
        ' no condition, so every row of theirs joins with each matching row; this brings the logo
        ' and display fields into every row.
        DA.SelectCommand.CommandText = "select * from Z_Invoice_Details ZZ,Z_Invoice Z ,Logo,Display " & vbNewLine &
            "            Where Z.Counter=@Counter and ZZ.Counter =@Counter " & vbNewLine &
            "            "
        ' Concatenating "" turns the counter into a string, and a Nothing counter becomes an empty
        ' string rather than a null parameter.
        DA.SelectCommand.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        Dim DS As New DataSet2
        ' Fill opens and closes the closed connection by itself. The rows go into the typed
        ' DataSet2 under Consignment_DT, the table name the reports are built against.
        DA.Fill(DS, "Consignment_DT")
        objDataView = New DataView(DS.Tables("Consignment_DT"))
        ' Business names win over Invoice_Layout, so a named business with layout Template_Ace
        ' still gets its own report.
        If Frm_Main.Business_Name = "Artemis Luxury" Then
            objXrpFilter_Artemis.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "Le Petit Briretor" Then
            objXrpFilter_GalleTro.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "Pelvaria Jewelry" Then
            objXrpFilter_Pelvaria.SetDataSource(objDataView)
        ElseIf Frm_Main.Invoice_Layout = "Template_Ace" Then
            objXrpFilter_Ace.SetDataSource(objDataView)
        Else
            objXrpFilter.SetDataSource(objDataView)
        End If
        ' The folder is created first so that a later export does not fail on a missing directory.
        file_name_dir = "C:\Backoffice\Consignment\"
        If Not Directory.Exists(file_name_dir) Then
            Directory.CreateDirectory(file_name_dir)
        End If
        ' For InvoiceID "105", the path becomes CONS105_ followed by a 14-digit stamp from
        ' yyyyMMddHHmmss, then .pdf. Opening the form again makes a new file instead of replacing
        ' the old one.
        file_name_dir = "C:\Backoffice\Consignment\" & "CONS" & InvoiceID & "_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"
        ' This must pick the same object as the data-source chain above, or the viewer shows a
        ' report with no data.
        If Frm_Main.Business_Name = "Artemis Luxury" Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Artemis
        ElseIf Frm_Main.Business_Name = "Le Petit Briretor" Then
            CrystalReportViewer1.ReportSource = objXrpFilter_GalleTro
        ElseIf Frm_Main.Business_Name = "Pelvaria Jewelry" Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Pelvaria
        ElseIf Frm_Main.Invoice_Layout = "Template_Ace" Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Ace
        Else
            CrystalReportViewer1.ReportSource = objXrpFilter
        End If

        ' The viewer is refreshed again after ReportSource is set, so it draws the report that now
        ' holds data.
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub
End Class
