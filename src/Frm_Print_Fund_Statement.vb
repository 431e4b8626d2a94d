' Shows a Crystal fund statement report read from the Z_Statement and Z_Statement_Details tables.
' A button exports the report to a timestamped PDF in a fixed local folder and mails it, with a
' fixed client letter, to each address in the email library table. Loading creates the connection
' and binds the report's data, and the send path reuses both. A failed export shows the error and
' sends nothing.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Public Class Frm_Print_Fund_Statement
    Private objDataView As DataView
    Private objXrpFilter As New CR_Fund_Statement_DS
    Dim con As SqlConnection
    Public receiver, Email, file_name_dir As String
    Dim sql As String
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Print_Fund_Statement_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        con = New SqlConnection()
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get(0)
        Dim daMasterData As New SqlDataAdapter
        Dim sql As New SqlDataAdapter
        daMasterData.SelectCommand = New SqlClient.SqlCommand
        daMasterData.SelectCommand.Connection = con

        daMasterData.SelectCommand.CommandText = "select * from Z_Statement,Z_Statement_Details "
        Dim xtrasmalldataset = New DataSet3
        ' The table name given to Fill must match the one read back for the DataView on the next
        ' line, or the view finds no table.
        daMasterData.Fill(xtrasmalldataset, "Client_MS_DT")
        objDataView = New DataView(xtrasmalldataset.Tables("Client_MS_DT"))
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        Me.CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub
    Sub Send_Email()
        Dim destinationDir As String = "C:\Backoffice\Funds_Report\"
        If Not System.IO.Directory.Exists(destinationDir) Then System.IO.Directory.CreateDirectory(destinationDir)
        Dim file_name_date As String = Now.ToString("yyyyMMddHHmmss")
        ' The variable now holds the full PDF path, Funds_Statement_ plus a year-to-second stamp,
        ' which is also passed as each mail's attachment.
        destinationDir = "C:\Backoffice\Funds_Report\Funds_Statement_" & file_name_date & ".pdf"
        Try
            Dim CrDiskFileDestinationOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions()
            Dim CrFormatTypeOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions()
            Dim CrExportOptions As CrystalDecisions.Shared.ExportOptions
            CrDiskFileDestinationOptions.DiskFileName = destinationDir
            CrExportOptions = objXrpFilter.ExportOptions
            With CrExportOptions
                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                .DestinationOptions = CrDiskFileDestinationOptions
                .FormatOptions = CrFormatTypeOptions
            End With
            objXrpFilter.Export()
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            Exit Sub
        End Try

        ' The plain-text body is built from fixed lines separated by CRLF pairs, signed with the
        ' main form's business name and ending with a fixed footer line.
        Dim body As String = "Dear Client," & vbCrLf & vbCrLf & "Attached you may find your Funds Statement in PDF format." & vbCrLf & vbCrLf & "Best Regards," & vbCrLf & vbCrLf & Frm_Main.Business_Name & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "       Powered by Example Vendor www.vendor.example +10000000000"
        Dim subject As String = Frm_Main.Business_Name & " - Funds Statement Report"


        sql = "Select Email from email_library "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim dt = New DataTable()
        Try
            ' Opening inside the Try lets the Finally close the connection even if opening or the
            ' query fails. That exception then leaves the method before any mail is sent.
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        Dim i As Integer = 0
        ' An empty mailing list sends nothing; a failed send is reported and the remaining
        ' addresses are still tried.
        Do While i < dt.Rows.Count
            Try
                ' Each recipient gets the same PDF path, subject and letter.
                C_Send_Email.Fn_Send_Email("1", subject, body, destinationDir, dt.Rows(i).ItemArray(0).ToString)
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            End Try
            i += 1
        Loop

        ' The form closes after the loop even when some sends failed.
        Me.Close()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Loading this form sends nothing, and the mail goes out only when this button is clicked.
        Send_Email()
    End Sub

    Private Sub Frm_Print_Fund_Statement_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is cleared before the report is closed and disposed, so it no longer
        ' references it.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
