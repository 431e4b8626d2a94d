' Shows an appraisal certificate for the current counter in a Crystal Reports viewer and lets the
' user save it as a Word file or a PDF, or email the PDF. Loading the form queries the certificate
' header and detail rows, picks a report layout from Print_On_Card, binds both views and hands the
' report to the viewer. The export and email buttons reuse that loaded report, so they only work
' after Load has run. The email handler relies on Export_Invoice leaving the new PDF path in
' file_name_dir. Closing the form releases the report.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.IO
Imports System.Drawing.Printing
Imports System.Data.OleDb

Public Class Frm_Print_Certificate_Dynamic
    Dim objDataView, objDataView2 As DataView
    ''' <summary>
    ''' Created with the form, loaded in Load, read by both export paths and released in
    ''' FormClosing.
    ''' </summary>
    Dim objXrpFilter As ReportDocument = New ReportDocument()
    Dim con As SqlClient.SqlConnection
    ''' <summary>
    ''' Load reads Print_On_Card and the exports read InvoiceID. file_name_dir holds the path of the
    ''' most recent export and each export overwrites it.
    ''' </summary>
    Public receiver, Print_On_Card, file_name_dir, Email, Email_Flag, Bulk_ID, Total_SMS, InvoiceID As String

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        file_name_dir = Frm_Main.Invoice_Directory
        If Not Directory.Exists(file_name_dir) Then
            Directory.CreateDirectory(file_name_dir)
        End If

        ' The name is appended directly to Invoice_Directory, so that setting must end with a path
        ' separator. The 14-digit stamp only resolves to the second, so two exports of the same
        ' InvoiceID within one second target the same path.
        file_name_dir += "CERT" + InvoiceID + "_" + DateAndTime.Now.ToString("yyyyMMddHHmmss") + ".doc"
        objXrpFilter.ExportToDisk(ExportFormatType.WordForWindows, file_name_dir)
        System.Diagnostics.Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Export_Invoice()
        System.Diagnostics.Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    Private Sub B_Email_Click(sender As Object, e As EventArgs) Handles B_Email.Click
        Export_Invoice()

        Dim Subject As String

        Subject = Frm_Main.Soft_Name + " - Item Appraisal - Certificate"

        Dim Body As String

        Body = "Dear Client," + ControlChars.CrLf
        Body += ControlChars.CrLf
        Body += "Attached you may find your purchase details in PDF format." + ControlChars.CrLf
        Body += ControlChars.CrLf
        Body += "Best Regards," + ControlChars.CrLf
        Body += ControlChars.CrLf
        Body += Frm_Main.Business_Name + ControlChars.CrLf
        Body += ControlChars.CrLf + ControlChars.CrLf + ControlChars.CrLf + ControlChars.CrLf
        Body += "       Powered by Example Vendor www.vendor.example +10000000000"

        ' The attachment path is the PDF that Export_Invoice wrote just above, so that call must
        ' run first. The recipient is the Email the opener handed over (its client's).
        C_Send_Email.Fn_Send_Email("1", Subject, Body, file_name_dir, Email)

    End Sub
    Public Sub Export_Invoice()

        file_name_dir = Frm_Main.Invoice_Directory
        If Not Directory.Exists(file_name_dir) Then
            Directory.CreateDirectory(file_name_dir)
        End If

        ' Uses the same naming as the Word export, with a different prefix and a PDF extension.
        ' The full path stays in file_name_dir so B_Email can attach it.
        file_name_dir += "Cert" + InvoiceID + "_" + DateAndTime.Now.ToString("yyyyMMddHHmmss") + ".pdf"
        objXrpFilter.ExportToDisk(ExportFormatType.PortableDocFormat, file_name_dir)

    End Sub

    Private Sub Frm_Print_Certificate_Dynamic_Load(sender As Object, e As EventArgs) Handles Me.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Takes the first appSettings entry by position, so its order in the config file decides
        ' which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        BringToFront()
        Dim da As SqlDataAdapter
        da = New SqlDataAdapter()
        da.SelectCommand = New SqlCommand()
        da.SelectCommand.Connection = con


        Dim objDS As DataSet3 = New DataSet3

        da.SelectCommand.CommandText = "select * from Z_Certificate Z ,Display 
            Where Z.Counter=@Counter order by id desc"
        ' A Nothing counter is replaced by an empty string so the parameter always carries a
        ' value.
        da.SelectCommand.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        da.Fill(objDS, "Z_Certificate_DT")

        objDataView = New DataView(objDS.Tables("Z_Certificate_DT"))

        ' The @Counter parameter added above is still on the same command, so this query filters
        ' by the same counter without adding it again.
        da.SelectCommand.CommandText = "select * from Z_Certificate_Details 
            Where Counter=@Counter "
        da.Fill(objDS, "Z_Certificate_Details")
        objDataView2 = New DataView(objDS.Tables("Z_Certificate_Details"))

        Dim Certif As String = Frm_Main.ds_CrystalReports.Rows(0)("Location") + Frm_Main.ds_CrystalReports.Rows(0)("Certificate")

        ' For example, "1" uses the Certificate2 column, "3" and "4" load fixed file names from
        ' the same Location, and any other value, including Nothing, uses the Certificate column.
        ' A value of "4" loads Location + CR_Certificate4.rpt.
        If Print_On_Card = "1" Then

            objXrpFilter.Load((Frm_Main.ds_CrystalReports.Rows(0)("Location") + Frm_Main.ds_CrystalReports.Rows(0)("Certificate2")))

        ElseIf Print_On_Card = "3" Then

            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + "CR_Certificate3.rpt")

        ElseIf Print_On_Card = "4" Then

            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + "CR_Certificate4.rpt")
        Else

            objXrpFilter.Load((Frm_Main.ds_CrystalReports.Rows(0)("Location") + Frm_Main.ds_CrystalReports.Rows(0)("Certificate")))

        End If
        ' The first report table gets the header rows, so the layout's table order must match
        ' these views.
        objXrpFilter.Database.Tables(0).SetDataSource(objDataView)
        ' A layout without a second table throws here. The error is swallowed so that layout still
        ' shows, with header data only.
        Try

            objXrpFilter.Database.Tables(1).SetDataSource(objDataView2)
        Catch
        End Try
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()




    End Sub

    Private Sub Frm_Print_Certificate_Dynamic_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If Not objXrpFilter Is Nothing Then
            objXrpFilter.Close()
            objXrpFilter.Dispose()
        End If

    End Sub
End Class
