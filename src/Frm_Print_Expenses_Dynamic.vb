' Shows every row of the Z_Expenses table in a Crystal report viewer, then lets the user export
' the report to a timestamped PDF under C:\Backoffice\Expenses_Report or mail that PDF to each
' address in email_library. Load builds the shared connection and report, and both button handlers
' reuse them, so Load must run first. Export_Report and Send_Email repeat the same export steps.
' Send_Email then reads the recipients over the same connection and closes the form, and closing
' releases the report.
Imports System.Data.SqlClient
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class Frm_Print_Expenses_Dynamic

    Private objDataView As DataView
    ''' <summary>
    ''' One report instance serves the viewer and every export for the form's lifetime, and
    ''' FormClosed closes and disposes it.
    ''' </summary>
    Private objXrpFilter As New ReportDocument
    Dim con As SqlConnection
    Public receiver As String
    Public frm As String
    Dim sql As String
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public WS_ID As String

    Private Sub Frm_Print_Expenses_Dynamic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The first entry in appSettings is taken as the connection string, so the order of that
        ' section matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)

        Dim criteria As String
        Dim oDA As New SqlDataAdapter, oDADetails As New SqlDataAdapter
        oDA.SelectCommand = New SqlCommand
        oDA.SelectCommand.Connection = con

        criteria = "select * from Z_Expenses "

        oDA.SelectCommand.CommandText = criteria
        Dim ds As DataSet2
        ds = New DataSet2
        ' The connection is still closed here, so Fill opens it and closes it again on its own.
        oDA.Fill(ds, "Expenses")

        objDataView = New DataView(ds.Tables("Expenses"))

        ' The report path is the Location value joined directly to Expense_Report from the first
        ' row, so Location must end with its own separator.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("Expense_Report"))
        objXrpFilter.SetDataSource(objDataView)
        Me.CrystalReportViewer1.ReportSource = objXrpFilter
        Me.CrystalReportViewer1.Refresh()
        Me.CrystalReportViewer1.RefreshReport()

    End Sub

    Private Sub Frm_Print_Expenses_Dynamic_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is detached before the document is closed so it no longer points at a
        ' disposed report.
        Me.CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click

        Export_Report()
        ' Opens the export folder after exporting. Export errors are caught inside Export_Report,
        ' so the folder still opens even when no new file was written.
        System.Diagnostics.Process.Start("C:\Backoffice\Expenses_Report")

    End Sub

    Private Sub B_Email_Click(sender As Object, e As EventArgs) Handles B_Email.Click

        Send_Email()

    End Sub

    Public Sub Export_Report()
        Dim dir As String
        Dim buffer As String
        dir = "C:\Backoffice\Expenses_Report\"

        'If the directory Doesn't Exist, Create IT!!!
        If Not System.IO.Directory.Exists(dir) Then
            System.IO.Directory.CreateDirectory(dir)
        End If

        ' The date comes from Operation_Day and the time from the clock, so each export gets its own file.
        buffer = CDate(Frm_Main.Operation_Day).ToString("yyyyMMdd") & DateTime.Now.ToString("HHmmssfff")

        ' Eight date digits plus nine time digits give a 17-digit stamp, so names run as Exp_,
        ' then 17 digits, then .pdf.
        dir = "C:\Backoffice\Expenses_Report\Exp_" & buffer & ".pdf"

        Try
            Dim oExportOptions As ExportOptions
            Dim oDiskOpt As New DiskFileDestinationOptions
            Dim oDocOpt As New PdfRtfWordFormatOptions
            oDiskOpt.DiskFileName = dir
            ' The settings are written onto the report's own ExportOptions, which Export then
            ' reads.
            oExportOptions = objXrpFilter.ExportOptions
            With oExportOptions
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = oDiskOpt
                .FormatOptions = oDocOpt
            End With
            objXrpFilter.Export()

        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
        End Try
    End Sub

    Public Sub Send_Email()
        Dim dir As String
        Dim buffer As String
        dir = "C:\Backoffice\Expenses_Report\"

        'If the directory Doesn't Exist, Create IT!!!
        If Not System.IO.Directory.Exists(dir) Then
            System.IO.Directory.CreateDirectory(dir)
        End If

        buffer = CDate(Frm_Main.Operation_Day).ToString("yyyyMMdd") & DateTime.Now.ToString("HHmmssfff")

        ' This same path is attached to every mail sent below.
        dir = "C:\Backoffice\Expenses_Report\Exp_" & buffer & ".pdf"

        Try
            Dim oExportOptions As ExportOptions
            Dim oDiskOpt As New DiskFileDestinationOptions
            Dim oDocOpt As New PdfRtfWordFormatOptions
            oDiskOpt.DiskFileName = dir
            oExportOptions = objXrpFilter.ExportOptions
            With oExportOptions
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = oDiskOpt
                .FormatOptions = oDocOpt
            End With
            ' A fresh export runs before mailing. If it fails, the message is shown and no mail
            ' is sent.
            objXrpFilter.Export()

        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            Exit Sub
        End Try

        ' sending E-mail 
        Dim BODY As String = Frm_Main.Sender_ID + " - Expenses Report"
        Dim e As Integer

        sql = "Select Email from email_library "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            ' Closing in Finally frees the connection even if the read throws. That exception
            ' still leaves the method, so nothing is sent.
            con.Close()
        End Try

        e = 0

        ' The count is checked before each send, so no addresses means no sends. A failed send
        ' shows its message and the loop goes on to the next address.
        Do While e < dt.Rows.Count

            Try
                ' The first column of each row is the address, and every recipient gets the same
                ' body and PDF path.
                Call C_Send_Email.Fn_Send_Email("1", BODY, "", dir, dt.Rows(e).ItemArray(0).ToString)
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            End Try

            e += 1
        Loop

        ' The form closes after the loop whether or not any send worked, which fires FormClosed
        ' and disposes the report.
        Me.Close()

    End Sub

End Class
