' Shows a detailed sales report in a Crystal Reports viewer, and can export it to a timestamped
' PDF and email that PDF to every address in the email_library table. On load the form reads the
' joined Z_Sales_Report and Display rows into a typed dataset. It then picks one of six report
' documents by the business name and the receiver field, and binds the data to it. Export_Report
' makes the same choice, so the file written matches what is on screen, and it stores the PDF path
' in file_name_dir for Send_Email to attach. Callers set receiver and Send_Email_Flag before the
' form loads, because Load reads them only once.
Imports System.Data.SqlClient
Imports System.Configuration
Imports CrystalDecisions.CrystalReports.Engine

Public Class Frm_Print_Sales_Details
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim objDataView As DataView
    ''' <summary>
    ''' Every report document is created with the form, but Load binds data only to the one it
    ''' selects; FormClosed closes and disposes all six.
    ''' </summary>
    Dim objXrpFilter As New CR_Sales_Details
    Dim objXrpFilter2 As New CR_Sales_Details2
    Dim objXrpFilter_Cost As New CR_Sales_Details_Cost
    Dim objXrpFilter_Images As New CR_Sales_Report_With_Images
    Dim objXrpFilter_Images_No_Revenue As New CR_Sales_Report_With_Images_No_Revenue
    Dim objXrpFilter_Client_Images As New CR_Client_Details_With_Images


    ''' <summary>
    ''' Holds the export folder at first and then the full PDF path once Export_Report has run.
    ''' Send_Email passes it as the attachment path, so it only names the file after an export.
    ''' </summary>
    Dim file_name_dir As String

    ''' <summary>
    ''' Selects the report variant. Any value other than the four strings tested, including Nothing,
    ''' falls back to objXrpFilter, and "Client Images" also hides the email button.
    ''' </summary>
    Public receiver As String
    ''' <summary>
    ''' Compared with the exact text "True", so a value such as "true" leaves the form open without
    ''' sending.
    ''' </summary>
    Public Send_Email_Flag As String
    Public Client_Name As String
    Private Sub Frm_Print_Sales_Details_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Configurable language settings
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        Call ControlCustomizer.LayoutConfigFromMain(Me)
        
        ' Configurable error message for the language / hover text
        Call Cls_Other_Functions.ApplyHoverTranslations(Me) ' For the hover message
        
        con = New SqlConnection

        ' The connection string is the first entry in appSettings, so the order of that section
        ' matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' In both Load and Export_Report the business name is tested before receiver. A business
        ' whose name equals the one tested always gets objXrpFilter2; for example, receiver "Cost"
        ' still shows and exports objXrpFilter2.
        Client_Name = Frm_Main.Business_Name

        If receiver = "Client Images" Then
            B_Email.Visible = False
        End If

        Dim adp As New SqlClient.SqlDataAdapter
        Dim adp2 As New SqlClient.SqlDataAdapter


        adp.SelectCommand = New SqlClient.SqlCommand
        adp.SelectCommand.Connection = con
        ' Listing two tables with a comma makes a cross join, which repeats each Z_Sales_Report
        ' row once per Display row and adds the Display columns to each.
        adp.SelectCommand.CommandText = "select * from Z_Sales_Report,Display "
        Dim objDataSet As New DataSet3
        ' Turned off so the joined rows can load even if they break the typed dataset's keys or
        ' column rules, instead of Fill raising a constraint exception. Fill opens and closes the
        ' closed connection by itself.
        objDataSet.EnforceConstraints = False
        adp.Fill(objDataSet, "Z_Sales_Report")
        objDataView = New DataView(objDataSet.Tables(("Z_Sales_Report")))

        If Client_Name = "Silver Crest Boutique" Then
            objXrpFilter2.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter2
        ElseIf receiver = "Cost" Then
            objXrpFilter_Cost.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_Cost
        ElseIf receiver = "Images" Then
            objXrpFilter_Images.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_Images
        ElseIf receiver = "Images No Revenue" Then
            objXrpFilter_Images_No_Revenue.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_Images_No_Revenue
        ElseIf receiver = "Client Images" Then
            objXrpFilter_Client_Images.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_Client_Images
        Else
            objXrpFilter.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter
        End If

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

        ' When set, sending runs from inside Load, and Send_Email closes this form and
        ' Frm_Reports_Sales when it finishes.
        If Send_Email_Flag = "True" Then
            Send_Email()
        End If

    End Sub


    Public Sub Export_Report()

        ' The folder is created on first use, and CreateDirectory also creates any missing parent
        ' folders.
        file_name_dir = "C:\Backoffice\Sales_Report\"

        If Not System.IO.Directory.Exists(file_name_dir) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If

        Dim d As String
        ' The 14-digit year-to-second timestamp gives different names to exports made at least a
        ' second apart; two exports in the same second get the same file name.
        d = Now.ToString("yyyyMMddHHmmss")

        file_name_dir = "C:\Backoffice\Sales_Report\Detailed_Sales_" & d & ".pdf"

        ' The branches differ only in which report document they export. Their order mirrors Load,
        ' so the exported document is the one already bound to data there. Errors are shown as a
        ' message and are not rethrown, so callers carry on after a failed export.
        If Client_Name = "Silver Crest Boutique" Then
            Try
                Dim objExportOptions As CrystalDecisions.Shared.ExportOptions
                Dim objDfDestinOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions
                Dim objRtfFrmtOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions
                ' A DiskFile destination together with PortableDocFormat makes Export write the
                ' PDF straight to file_name_dir.
                objDfDestinOptions.DiskFileName = file_name_dir
                objExportOptions = objXrpFilter2.ExportOptions
                With objExportOptions
                    .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                    .DestinationOptions = objDfDestinOptions
                    .FormatOptions = objRtfFrmtOptions
                End With
                objXrpFilter2.Export()
            Catch ex As Exception
                Call Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            End Try


        ElseIf receiver = "Cost" Then

            Try
                Dim objExportOptions As CrystalDecisions.Shared.ExportOptions
                Dim objDfDestinOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions
                Dim objRtfFrmtOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions
                objDfDestinOptions.DiskFileName = file_name_dir
                objExportOptions = objXrpFilter_Cost.ExportOptions
                With objExportOptions
                    .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                    .DestinationOptions = objDfDestinOptions
                    .FormatOptions = objRtfFrmtOptions
                End With
                objXrpFilter_Cost.Export()
            Catch ex As Exception
                Call Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            End Try

        ElseIf receiver = "Client Images" Then

            Try
                Dim objExportOptions As CrystalDecisions.Shared.ExportOptions
                Dim objDfDestinOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions
                Dim objRtfFrmtOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions
                objDfDestinOptions.DiskFileName = file_name_dir
                objExportOptions = objXrpFilter_Client_Images.ExportOptions
                With objExportOptions
                    .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                    .DestinationOptions = objDfDestinOptions
                    .FormatOptions = objRtfFrmtOptions
                End With
                objXrpFilter_Client_Images.Export()
            Catch ex As Exception
                Call Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            End Try

        ElseIf receiver = "Images" Then

            Try
                Dim objExportOptions As CrystalDecisions.Shared.ExportOptions
                Dim objDfDestinOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions
                Dim objRtfFrmtOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions
                objDfDestinOptions.DiskFileName = file_name_dir
                objExportOptions = objXrpFilter_Images.ExportOptions
                With objExportOptions
                    .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                    .DestinationOptions = objDfDestinOptions
                    .FormatOptions = objRtfFrmtOptions
                End With
                objXrpFilter_Images.Export()
            Catch ex As Exception
                Call Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            End Try
        ElseIf receiver = "Images No Revenue" Then

            Try
                Dim objExportOptions As CrystalDecisions.Shared.ExportOptions
                Dim objDfDestinOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions
                Dim objRtfFrmtOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions
                objDfDestinOptions.DiskFileName = file_name_dir
                objExportOptions = objXrpFilter_Images_No_Revenue.ExportOptions
                With objExportOptions
                    .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                    .DestinationOptions = objDfDestinOptions
                    .FormatOptions = objRtfFrmtOptions
                End With
                objXrpFilter_Images_No_Revenue.Export()
            Catch ex As Exception
                Call Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            End Try

        Else

            Try
                Dim objExportOptions As CrystalDecisions.Shared.ExportOptions
                Dim objDfDestinOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions
                Dim objRtfFrmtOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions
                objDfDestinOptions.DiskFileName = file_name_dir
                objExportOptions = objXrpFilter.ExportOptions
                With objExportOptions
                    .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                    .DestinationOptions = objDfDestinOptions
                    .FormatOptions = objRtfFrmtOptions
                End With
                objXrpFilter.Export()
            Catch ex As Exception
                Call Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            End Try
        End If

    End Sub

    Private Sub B_EXPORT_Click(sender As Object, e As EventArgs) Handles B_EXPORT.Click
        ' The export folder is opened in the shell after Export_Report returns, whether or not the
        ' export succeeded.
        Export_Report()
        Dim curr_dir As String = "C:\Backoffice\Sales_Report\"
        System.Diagnostics.Process.Start(curr_dir) 'Open the export folder
    End Sub

    Public Sub Send_Email()
        Dim Email_Subject As String
        Export_Report()

        Email_Subject = Frm_Main.Business_Name & " - Detailed Sales Report"

        ' Each row of email_library becomes one recipient, and only the first column of each row
        ' is used as the address.
        sql = "Select Email from email_library "

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim tab As New DataTable

        ' The connection is opened here and closed in Finally, so it is released even if the query
        ' fails. Such a failure leaves Send_Email before any mail is sent and before either form
        ' is closed.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tab)
        Finally
            con.Close()
        End Try

        Dim i As Integer = 0
        ' An empty table sends nothing. A failure on one address is reported and the remaining
        ' addresses are still tried.
        Do While i < tab.Rows.Count
            Try
                Call C_Send_Email.Fn_Send_Email("1", Email_Subject, "", file_name_dir, tab.Rows(i).ItemArray(0).ToString)
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            End Try

            i = i + 1
        Loop

        ' Both forms are closed after the loop, even when some sends failed.
        Frm_Reports_Sales.Close()
        Me.Close()

    End Sub

    Private Sub B_Email_Click(sender As Object, e As EventArgs) Handles B_Email.Click
        Send_Email()
    End Sub

    Private Sub Frm_Print_Sales_Details_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        ' The viewer is detached first. Then all six report documents are closed and disposed,
        ' including any that were never bound, to release what each one holds in the report
        ' engine.
        For Each r As ReportDocument In {objXrpFilter, objXrpFilter2, objXrpFilter_Cost, objXrpFilter_Images, objXrpFilter_Images_No_Revenue, objXrpFilter_Client_Images}
            r.Close()
            r.Dispose()
        Next
    End Sub
End Class
