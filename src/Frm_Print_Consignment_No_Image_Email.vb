''' <summary>
''' Builds the consignment report from database rows and exports it to a timestamped PDF under a
''' fixed folder, then passes that PDF and the Email field to the mail helper, all within Load.
''' InvoiceID and Email must be set before the form loads, since Load reads them once. The report
''' object objXrpFilter is bound and exported in Load, then closed and disposed in FormClosed. An
''' export failure shows the error and ends Load before any mail step.
''' </summary>
Public Class Frm_Print_Consignment_No_Image_Email
    Public InvoiceID As String
    Public file_name_dir As String
    Public Email As String
    Public Email_Flag As String
    Public Bulk_ID As String
    Public Total_SMS As String
    Private objDataView As DataView

    Private objXrpFilter As New CR_Consignment_DS_No_Image
    Private con As SqlClient.SqlConnection

    Public receiver As String

    Private Sub Frm_Print_Consignment_No_Image_Email_Load(sender As Object, e As EventArgs) Handles Me.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)


        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

        'LOADS A LOCAL INSTANCE OF SQL SERVER EXPRESS
        con = New SqlClient.SqlConnection()
        ' The first appSettings entry is used as the connection string, so its position in the
        ' configuration file matters; the connection is never opened here because Fill opens and
        ' closes a closed connection itself.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        'DEFINES 2 SQL DATAADAPTERS
        Dim SqlDa1 As New SqlClient.SqlDataAdapter
        Dim SqlDa2 As New SqlClient.SqlDataAdapter
        'DEFINES THE SQL COMMAND FOR EACH ADAPTER
        SqlDa1.SelectCommand = New SqlClient.SqlCommand
        SqlDa1.SelectCommand.Connection = con
        ' The tables are listed with commas and no WHERE clause, so the result holds every
        ' combination of their rows.
        SqlDa1.SelectCommand.CommandText = "select * from Z_Invoice,Z_Invoice_Details,Logo,Display "

        'DEFINES THE DATASET TO BE USED BY THE DATAVIEW
        Dim objDataSet As New DataSet2
        'FILLS THE DATASET WITH DATA
        SqlDa1.Fill(objDataSet, "Consignment_DT")


        'DEFINES THE VIEW THAT WILL CONTAIN THE JOIN
        objDataView = New DataView(objDataSet.Tables("Consignment_DT"))
        ' The report reads from this view, so the rows must already sit in the table named
        ' Consignment_DT when it is bound.
        objXrpFilter.SetDataSource(objDataView)

        file_name_dir = "C:\Backoffice\Consignment\"
        If System.IO.Directory.Exists(file_name_dir) = False Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If

        ' The field is reused for the full PDF name: InvoiceID "125" gives CONS125_, a
        ' fourteen-digit year-to-second stamp and .pdf, so from here on it holds a file, not the
        ' folder.
        file_name_dir = "C:\Backoffice\Consignment\CONS" & InvoiceID & "_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"

        CrystalReportViewer1.ReportSource = objXrpFilter ' this reportsource is the report you wanted to export to pdf

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()


        Try

            Dim CrExportOptions As CrystalDecisions.Shared.ExportOptions

            Dim CrDiskFileDestinationOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions()
            Dim CrFormatTypeOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions()


            CrDiskFileDestinationOptions.DiskFileName = file_name_dir

            ' These are the report's own export options, so every later Export call on
            ' objXrpFilter writes a PDF to disk.
            CrExportOptions = objXrpFilter.ExportOptions
            With CrExportOptions
                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat


                .DestinationOptions = CrDiskFileDestinationOptions
                .FormatOptions = CrFormatTypeOptions
            End With

            objXrpFilter.Export()


        Catch ex As Exception
            ' The error is shown and no email is sent.
            LocalizedMsgBox(ex.ToString)
            Exit Sub
        End Try

        Try
            ' The subject and body take the product name from Frm_Main.Soft_Name; the call
            ' receives the exported PDF path and the Email field, so it is reached only after
            ' Export succeeded.
            Dim subject_email As String = My.Forms.Frm_Main.Soft_Name & " Jewelry - Consignment Details"
            Dim body_email As String = "Dear Client," & vbNewLine &
                                      vbNewLine &
                                      "Attached you may find your Consignment details in PDF format." & vbNewLine &
                                      vbNewLine &
                                      "Best Regards," & vbNewLine &
                                      vbNewLine &
                                      My.Forms.Frm_Main.Soft_Name & " Jewelry"
            ' Any failure here is caught and shown to the user.
            C_Send_Email.Fn_Send_Email("1", subject_email, body_email, file_name_dir, Email)
        Catch ex As Exception
            LocalizedMsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub Frm_Print_Consignment_No_Image_Email_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The viewer is detached first so it no longer refers to the report when Close and Dispose
        ' release it.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
