' Loads the rows of one receipt, chosen by Frm_Main.Counter, into a report shown in the form's
' viewer, and lets the user save that report as a PDF or email it. The load handler picks one of
' three report objects by Frm_Main.Business_Name. Export_File repeats the same choice, so the
' object it exports is the one bound to data at load. Export_File stores the written path in
' file_name_dir, which B_Email_Click reads as the attachment, so the export must run first. The
' caller must set Email before the email button is used.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Print_Gift_Voucher
    Dim objDataView As DataView
    ''' <summary>
    ''' Default report, used when the business name matches neither of the two names tested in the
    ''' load handler and in Export_File.
    ''' </summary>
    Dim objXrpFilter As New CR_Gift_Voucher_Card
    Dim objXrpFilter_Ace As New CR_Gift_Voucher_Ace
    Dim objXrpFilter_Obrotro As New CR_Gift_Voucher_Card_Obrotro

    Dim con As SqlConnection
    Public Email As String
    Public receiver As String

    Private file_name_dir As String




    Private Sub Frm_Print_Gift_Voucher_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlClient.SqlConnection
        ' The first entry under appSettings is taken as the connection string, so the order of
        ' entries in the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


        Dim ds As New DataSet2
        Dim da, da_1 As New SqlClient.SqlDataAdapter

        da.SelectCommand = New SqlClient.SqlCommand
        da.SelectCommand.Connection = con



        ' Both tables are filtered by the same counter, so each returned row pairs the receipt
        ' header with one of its detail lines; a receipt with no detail lines returns no rows at
        ' all.
        da.SelectCommand.CommandText = "select * from 
                        Z_Receipt_Manager Z,Z_Receipt_Details_Manager ZZ
                    Where Z.Counter=@Counter and ZZ.Counter=@Counter 
                    "
        ' A Nothing counter is sent as an empty string rather than as a null parameter.
        da.SelectCommand.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))

        ' Fill opens the closed connection itself and closes it again afterwards, so no explicit
        ' Open is needed here.
        da.Fill(ds, "PV_Cashier_DT")


        objDataView = New DataView(ds.Tables("PV_Cashier_DT"))

        If Frm_Main.Business_Name = "Ace Jewelry" Then
            objXrpFilter_Ace.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_Ace
        ElseIf Frm_Main.Business_Name = "Obrotro Zenviro" Then
            objXrpFilter_Obrotro.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_Obrotro
        Else
            objXrpFilter.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter
        End If


        Dim crDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        CrystalReportViewer1.Refresh()
        Me.CrystalReportViewer1.RefreshReport()

        crDoc.Close()
        crDoc.Dispose()

    End Sub

    Public Sub Export_File()

        file_name_dir = Frm_Main.Invoice_Directory
        If Not System.IO.Directory.Exists(file_name_dir) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If
        ' No separator is inserted, so Invoice_Directory must end with one for the file to land
        ' inside it. The stamp has one-second resolution, so two exports in the same second get
        ' the same name.
        file_name_dir &= "Gift_Voucher_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"


        ' Errors are shown to the user and swallowed, so callers can tell a failure only by
        ' checking whether the file exists.
        Try

            Dim objExportOptions As CrystalDecisions.Shared.ExportOptions
            Dim objDiskFileDestinationOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions()
            Dim objFormatOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions()

            objDiskFileDestinationOptions.DiskFileName = file_name_dir

            If Frm_Main.Business_Name = "Ace Jewelry" Then
                objExportOptions = objXrpFilter_Ace.ExportOptions
            ElseIf Frm_Main.Business_Name = "Obrotro Zenviro" Then
                objExportOptions = objXrpFilter_Obrotro.ExportOptions
            Else
                objExportOptions = objXrpFilter.ExportOptions

            End If


            With objExportOptions
                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                .DestinationOptions = objDiskFileDestinationOptions
                .FormatOptions = objFormatOptions
            End With

            If Frm_Main.Business_Name = "Ace Jewelry" Then
                objXrpFilter_Ace.Export()
            ElseIf Frm_Main.Business_Name = "Obrotro Zenviro" Then
                objXrpFilter_Obrotro.Export()
            Else
                objXrpFilter.Export()

            End If

        Catch ex As Exception
            Call Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        Call Export_File()

        System.Diagnostics.Process.Start(Frm_Main.Invoice_Directory)

    End Sub

    Private Sub B_Email_Click(sender As System.Object, e As System.EventArgs) Handles B_Email.Click

        Call Export_File()
        ' Export_File reports errors but does not return them, so the file's existence is the only
        ' sign that the export worked.
        If Not IO.File.Exists(file_name_dir) Then Exit Sub

        Try

            Dim para_2 = Frm_Main.Soft_Name & " - Gift Voucher"
            Dim para_3 = "Dear Client,

Attached you may find your Gift Voucher in PDF format.

Best Regards,

" & Frm_Main.Business_Name & "




       Powered by BrimeLia www.vendor.example +1 555 0100"


            ' file_name_dir is the path Export_File has just written; Email is the recipient set
            ' by the caller.
            Call C_Send_Email.Fn_Send_Email("1", para_2, para_3, file_name_dir, Email)

        Catch ex As Exception
            ' The exception detail is dropped here; the user sees only a generic message.
            Call Cls_Other_Functions.LocalizedMsgBox("Something went wrong; email not sent")
        End Try


    End Sub

End Class
