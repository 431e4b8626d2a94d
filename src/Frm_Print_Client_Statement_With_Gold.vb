' Fills a Crystal statement report from the database when the form loads and shows it in the
' viewer, then exports it as a timestamped PDF in the invoice directory. One button exports and
' opens that folder; the other exports and emails the file. Export_PDF stores the output path in
' file_name_dir, which both button handlers read afterwards.
Imports System.Configuration
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports RestSharp
Imports Newtonsoft.Json
Imports Seagull.BarTender.Print

Public Class Frm_Print_Client_Statement_With_Gold
    Dim objDataView As DataView
    ''' <summary>
    ''' The one report instance: Load gives it its data source, and Export_PDF exports it.
    ''' </summary>
    Dim objXrpFilter As CR_Client_Statement_995_New = New CR_Client_Statement_995_New
    Dim con As SqlConnection

    Public receiver As String
    Public Email As String
    ''' <summary>
    ''' Full path of the most recent PDF, written by Export_PDF.
    ''' </summary>
    Public file_name_dir As String

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_PDF()

        ' Opens the containing folder, not the PDF itself.
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    Private Sub B_Email_Click(sender As Object, e As EventArgs) Handles B_Email.Click
        Try
            Export_PDF()
            ' Export_PDF catches its own errors, so a failed export leaves no file, and this check
            ' stops the email from being sent.
            If Not File.Exists(file_name_dir) Then
                Exit Sub
            End If

            Dim subject As String
            subject = Frm_Main.Business_Name & " - Statement Of Account"

            Dim body As String
            body = "Dear Client," & vbCrLf & vbCrLf &
                    "Attached you may find your Statement Of Account in PDF format." & vbCrLf & vbCrLf &
                    "Best Regards," & vbCrLf & vbCrLf &
                    Frm_Main.Business_Name & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
                    "       Powered by Northwind Apps www.northwind-apps.example +15550100"


            Fn_Send_Email("1", subject, body, file_name_dir, Email)
            ' Reached only if sending raised no exception; otherwise the form stays open and the
            ' error is shown.
            Me.Close()
        Catch ex As Exception
            LocalizedMsgBox(ex.Message)
        End Try
    End Sub
    Sub Export_PDF()
        file_name_dir = Frm_Main.Invoice_Directory
        If Not Directory.Exists(file_name_dir) Then
            Directory.CreateDirectory(file_name_dir)
        End If
        ' Appended with no separator, so Invoice_Directory must already end in one. The stamp has
        ' second resolution, so two exports within one second get the same name.
        file_name_dir &= "ACCTSTMT_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"

        Try
            Dim oDfo As New DiskFileDestinationOptions()
            Dim oPrw As New PdfRtfWordFormatOptions()
            oDfo.DiskFileName = file_name_dir
            With objXrpFilter.ExportOptions
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = oDfo
                .FormatOptions = oPrw
            End With

            objXrpFilter.Export()
        Catch ex As Exception
            LocalizedMsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub Frm_Print_Client_Statement_With_Gold_Load(sender As Object, e As EventArgs) Handles Me.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' Takes the first appSettings entry by position, not by key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim oledbda1 As New SqlDataAdapter
        Dim oledbda2 As New SqlDataAdapter

        oledbda1.SelectCommand = New SqlCommand
        oledbda1.SelectCommand.Connection = con
        ' The comma-joined tables have no WHERE clause, so every combination of their rows lands
        ' in the single target table.
        oledbda1.SelectCommand.CommandText = "select * from Z_Statement,Z_Statement_Details,Logo,Display "

        Dim myDS As DataSet2 = New DataSet2

        oledbda1.Fill(myDS, "Clients_MS_DT")

        objDataView = New DataView(myDS.Tables("Clients_MS_DT"))

        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter

        ' Both calls run after the source is assigned so the viewer redraws with the loaded data.
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub
End Class
