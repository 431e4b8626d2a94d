' Loads statement rows from SQL Server when the form opens, binds them to a statement report shown
' in the viewer, and can export that report to a PDF named with a timestamp. Export_PDF stores the
' PDF's full path in file_name_dir. B_Email_Click reads that path after the export and sends the
' file to the address in Email, so the export must run first. Button1_Click opens the output
' folder after exporting. On close, the report is taken off the viewer before it is closed and
' disposed.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class Frm_Print_Client_Statement_A4
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Client_Statement_A4
    Dim con As SqlConnection
    Public receiver As String
    Public Email As String
    Public file_name_dir As String

    ''' <summary>
    ''' The recipient is the public Email field, which the caller must fill before this button is
    ''' used.
    ''' </summary>
    Private Sub B_Email_Click(sender As Object, e As EventArgs) Handles B_Email.Click
        Try

            Export_PDF()
            ' Export_PDF catches its own errors, so a failed export returns normally with no file
            ' written. This check then stops the send.
            If Not File.Exists(file_name_dir) Then
                Exit Sub
            End If
            Dim Subject As String = Frm_Main.Business_Name & " - Statement Of Account"
            Dim Body As String
            Body = "Dear Client," + vbCrLf + vbCrLf +
                "Attached you may find your Statement Of Account in PDF format." + vbCrLf + vbCrLf +
                "Best Regards," + vbCrLf + vbCrLf + Frm_Main.Business_Name + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf +
            "       Powered by Contoso Apps www.contosoapps.example +10000000000"
            C_Send_Email.Fn_Send_Email("1", Subject, Body, file_name_dir, Email)
            ' The form closes only after the send returns; if any step throws, the Catch
            ' leaves the form open and shows the error.
            Me.Close()
        Catch ex As Exception
            LocalizedMsgBox(ex.Message)
        End Try


    End Sub

    Sub Export_PDF()
        ' The directory is joined to the file name with no separator added, so Invoice_Directory
        ' must end with a backslash.
        file_name_dir = Frm_Main.Invoice_Directory
        If Not Directory.Exists(file_name_dir) Then
            Directory.CreateDirectory(file_name_dir)
        End If

        ' The stamp is fourteen digits, from year down to second. Two exports in the same second
        ' get the same name.
        file_name_dir = file_name_dir & "ACCTSTMT_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"
        Try
            Dim CrExportOptions As ExportOptions
            Dim CrDiskFileDestinationOptions As New DiskFileDestinationOptions()
            Dim CrFormatTypeOptions As New PdfRtfWordFormatOptions()
            CrDiskFileDestinationOptions.DiskFileName = file_name_dir
            ' The settings go onto the report's own ExportOptions object, which Export() then
            ' reads.
            CrExportOptions = objXrpFilter.ExportOptions
            With CrExportOptions
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = CrDiskFileDestinationOptions
                .FormatOptions = CrFormatTypeOptions
            End With

            objXrpFilter.Export()
        Catch ex As Exception
            LocalizedMsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the folder instead of the PDF, since the file name is only known inside file_name_dir.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_PDF()
        Process.Start(Frm_Main.Invoice_Directory)

    End Sub

    Private Sub Frm_Print_Client_Statement_A4_Load(sender As Object, e As EventArgs) Handles Me.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection()
        ' The connection string is the first appSettings entry, so the order of entries in the
        ' config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim da As New SqlDataAdapter()
        Dim da1 As New SqlDataAdapter()
        da.SelectCommand = New SqlCommand()
        da.SelectCommand.Connection = con
        ' With the tables listed by commas and no WHERE, each result row pairs one row from each
        ' of the four tables.
        da.SelectCommand.CommandText = "select * from Z_Statement,Z_Statement_Details,Logo,Display "
        Dim ds1 As New DataSet2()
        ' Fill opens the closed connection itself and closes it again afterwards.
        da.Fill(ds1, "Clients_MS_DT")
        objDataView = New DataView(ds1.Tables("Clients_MS_DT"))

        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter

        Me.CrystalReportViewer1.Refresh()
        Me.CrystalReportViewer1.Refresh()

        Me.CrystalReportViewer1.RefreshReport()


    End Sub

    ''' <summary>
    ''' The viewer is detached first so that it no longer points at the report while it is closed
    ''' and disposed.
    ''' </summary>
    Private Sub Frm_Print_Client_Statement_A4_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
