' Shows an account statement in a Crystal Reports viewer and exports it to PDF. On load, the form
' fills a typed dataset from the statement tables and binds it to a CR_Client_Statement_A4
' instance created with the form. The button exports that same instance to a time-stamped file
' under a fixed reports folder, then opens the folder. Closing the form detaches the viewer and
' releases the report, and export relies on the data source set during load.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Public Class Frm_Print_Account_Statement

    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Client_Statement_A4
    Dim con As SqlConnection

    Public receiver As String

    Private Sub Frm_Print_Account_Statement_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)

        ApplyHoverTranslations(Me)

        con = New SqlConnection

        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim da, SDA As New SqlDataAdapter

        da.SelectCommand = New SqlCommand
        da.SelectCommand.Connection = con
        ' Four tables are listed with no join condition, so the result holds one row per
        ' combination of their rows; every column lands in Client_MS_DT, whose columns the
        ' report's fields must match.
        da.SelectCommand.CommandText = "select * from Z_Statement_Details,Z_Statement,Display,logo "

        Dim ds As New DataSet3
        ds.Clear()
        ' Fill opens the closed connection itself and closes it again afterwards.
        da.Fill(ds, "Client_MS_DT")

        objDataView = New DataView(ds.Tables("Client_MS_DT"))
        objXrpFilter.SetDataSource(objDataView)

        Me.CrystalReportViewer1.ReportSource = objXrpFilter
        Me.CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim folder As String = "C:\Backoffice\Reports\"
        If Not System.IO.Directory.Exists(folder) Then
            System.IO.Directory.CreateDirectory(folder)
        End If
        ' The stamp takes the date from Operation_Day and the time from the clock, so each export
        ' gets its own file name.
        Dim Report_Time As String = CDate(Frm_Main.Operation_Day).ToString("yyyyMMdd") & DateTime.Now.ToString("HHmmssfff")
        ' From here on, folder holds the full PDF path rather than the directory.
        folder = ("C:\Backoffice\Reports\" & "Account_Statement_" + Report_Time + ".pdf")
        Try
            Dim dest As New CrystalDecisions.Shared.DiskFileDestinationOptions
                dest.DiskFileName = folder
                Dim objexportoptions As CrystalDecisions.Shared.ExportOptions
                Dim oPDFTypeOpts As New CrystalDecisions.Shared.PdfRtfWordFormatOptions
                objexportoptions = objXrpFilter.ExportOptions
                With objexportoptions
                    .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                    .DestinationOptions = dest
                    .FormatOptions = oPDFTypeOpts
                End With
                objXrpFilter.Export()
            Catch ex As Exception
            LocalizedMsgBox(ex.ToString)
            End Try
            ' This runs after the Try block, so the folder opens even when the export failed and
            ' only the error box was shown.
            Process.Start("C:\Backoffice\Reports\")
    End Sub

    Private Sub Frm_Print_Account_Statement_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is detached first so it no longer refers to the report when that report is
        ' closed and disposed.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
