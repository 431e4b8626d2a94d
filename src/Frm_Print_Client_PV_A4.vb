' Shows a client payment voucher in the viewer, bound to the rows for Frm_Main.Counter. The report
' file's folder and name come from the first row of Frm_Main.ds_CrystalReports. The same report
' object is exported to a timestamped PDF in Frm_Main.Invoice_Directory. The export is then either
' opened through its folder or emailed to the address in the public EMAIL field, which the caller
' must set before the email button is used. The report is closed and disposed when the form
' closes.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Print_Client_PV_A4

    Private objDataView As DataView
    Dim objXrpFilter As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim con As SqlConnection
    Public receiver As String
    Public EMAIL As String
    ''' <summary>
    ''' Export_RV sets this to the full path of the latest PDF, and the email handler checks that
    ''' this file exists before sending.
    ''' </summary>
    Dim file_name_dir As String

    Private Sub Frm_Print_Client_PV_A4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Language, layout and hover translations are applied to the controls before any data is
        ' loaded.
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim COM_RV As New SqlDataAdapter
        Dim COM_RVm As New SqlDataAdapter
        COM_RV.SelectCommand = New SqlCommand
        COM_RV.SelectCommand.Connection = con
        COM_RV.SelectCommand.CommandText = "select * from Z_Receipt_Manager Z ,Z_Receipt_Details_Manager ZZ 
                where Z.Counter=@Counter and ZZ.Counter=@Counter "
        COM_RV.SelectCommand.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        Dim DS_RV_DATA As New DataSet3
        COM_RV.Fill(DS_RV_DATA, "PV_Cashier_DT")
        objDataView = New DataView(DS_RV_DATA.Tables("PV_Cashier_DT"))


        ' The folder and file name are joined directly, so Location must carry its trailing
        ' separator. If ds_CrystalReports has no rows, this line throws.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("CLIENT_PV"))

        objXrpFilter.SetDataSource(objDataView)

        Me.CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()


    End Sub

    Private Sub Frm_Print_Client_PV_A4_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub

    Private Sub B_Email_Click(sender As Object, e As EventArgs) Handles B_Email.Click

        Export_RV()
        ' When the export fails, Export_RV has already shown the error and no file was written, so
        ' sending is skipped.
        If Not IO.File.Exists(file_name_dir) Then Exit Sub

        Try
            Dim subject As String
            Dim body As String

            subject = Frm_Main.Soft_Name & " - Payment Voucher"

            body = "Dear Client," & vbCrLf & vbCrLf & "Attached you may find your Payment Voucher in PDF format." & vbCrLf & vbCrLf & "Best Regards," & vbCrLf & vbCrLf & Frm_Main.Business_Name & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "       Powered by BrimeLia www.brimelia.example +10005550100"
            ' The attachment is the PDF just exported. Any exception raised while sending is
            ' caught and reported with a generic message.
            C_Send_Email.Fn_Send_Email("1", subject, body, file_name_dir, EMAIL)
        Catch
            LocalizedMsgBox("Something went wrong; email not sent")
        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Export_RV()

        ' The invoice folder is opened in the shell whether or not the export succeeded.
        Process.Start(Frm_Main.Invoice_Directory)

    End Sub


    Sub Export_RV()

        file_name_dir = Frm_Main.Invoice_Directory
        If Not System.IO.Directory.Exists(file_name_dir) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If

        ' The name carries a timestamp down to the second, so two exports within the same second
        ' target the same file. The folder path is appended to directly and must end with a
        ' separator.
        file_name_dir += "Payment_" + Now.ToString("yyyyMMddHHmmss") + ".pdf"

        Try
            Dim oExpOpts As CrystalDecisions.Shared.ExportOptions
            Dim oDfDopt As New CrystalDecisions.Shared.DiskFileDestinationOptions
            Dim fmtOpts As New CrystalDecisions.Shared.PdfRtfWordFormatOptions

            oDfDopt.DiskFileName = file_name_dir

            ' ExportOptions is the report's own options object, so the properties set below
            ' configure the Export call that follows.
            oExpOpts = objXrpFilter.ExportOptions
            With oExpOpts
                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                .DestinationOptions = oDfDopt
                .FormatOptions = fmtOpts
            End With
            objXrpFilter.Export()
        Catch ex As Exception
            ' The full exception text is shown. file_name_dir still holds the path that was never
            ' written.
            LocalizedMsgBox(ex.ToString)
        End Try

    End Sub

End Class
