' Shows a receipt voucher for the current receipt in a Crystal Reports viewer and lets the user
' save it as a PDF or e-mail that PDF. Load queries the receipt header, its detail lines and the
' Display branding into one flat table, picks one of three report layouts and binds it to the
' viewer. Export_RV writes the bound report to disk and leaves the path in file_name_dir, which
' the e-mail handler reads right after. Email, receiver and Gift are read by Load and the mail
' handler, so callers set them before showing the form.
Imports System.Data.SqlClient
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class Frm_Print_RV_A4_Dynamic
    Public Email As String
    Public receiver As String
    Public Gift As String
    Dim file_name_dir As String
    Dim objDataView As DataView
    ''' <summary>
    ''' Report document shared by Load, Export_RV and FormClosed; it is created with the form and
    ''' disposed only when the form closes.
    ''' </summary>
    Dim objXrpFilter As New ReportDocument()
    Dim con As SqlConnection

    Private Sub Frm_Print_RV_A4_Dynamic_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        'Language Hover and Dehover
        Cls_Other_Functions.ApplyHoverTranslations(Me)


        con = New SqlConnection

        ' Takes the first appSettings entry, whatever its key, as the connection string.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        Dim adp, z_ID As New SqlDataAdapter

        adp.SelectCommand = New SqlCommand
        adp.SelectCommand.Connection = con

        ' Both receipt tables are matched on the same counter, while Display has no condition, so
        ' every Display row is paired with every header-detail pair; with one Display row, a
        ' receipt with three detail lines gives three rows, each carrying the logos and header
        ' lines.
        adp.SelectCommand.CommandText = "SELECT Z_Receipt_Manager.Entry_Date, Z_Receipt_Manager.Value_Date,  Z_Receipt_Manager.RV_id, Z_Receipt_Manager.Total_USD, Z_Receipt_Manager.Total_Gold,  
                  Z_Receipt_Manager.C_ID, Z_Receipt_Manager.Name, Z_Receipt_Manager.Invoice_txt, Z_Receipt_Manager.Phone, Z_Receipt_Manager.Address, Z_Receipt_Manager.Balance_USD, 
                  Z_Receipt_Manager.balance_Gold, Z_Receipt_Details_Manager.Amount_Gold, Z_Receipt_Details_Manager.Amount_USD, Z_Receipt_Details_Manager.Amount_LBP, 
                  Z_Receipt_Details_Manager.Rate, Z_Receipt_Details_Manager.Total_Amount, Z_Receipt_Details_Manager.Payment_Type, Z_Receipt_Details_Manager.Bank, Z_Receipt_Details_Manager.Cheque_Number, 
                  Z_Receipt_Details_Manager.Cash_Date, Z_Receipt_Details_Manager.Credit_Card_Type, Z_Receipt_Details_Manager.Account, Display.Logo_Small, Display.Logo_Big, Display.Line1, Display.Line2, Display.Line3, 
                  Display.Consignment_Line1, Display.Consignment_Line2, Z_Receipt_Manager.Remarks, Z_Receipt_Manager.Employee
                FROM Z_Receipt_Manager,Z_Receipt_Details_Manager ,Display
                    Where Z_Receipt_Manager.Counter=@Counter 
                    and Z_Receipt_Details_Manager.Counter=@Counter 
                    "
        ' Appending an empty string turns the counter into text, so a Nothing counter is sent as
        ' an empty string.
        adp.SelectCommand.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")

        Dim ds4 As New DataSet3
        adp.Fill(ds4, "RV")
        objDataView = New DataView(ds4.Tables("RV"))

        ' Layout choice: receiver "995" wins over Gift, Gift "1" picks the gift voucher, and
        ' anything else picks the standard client voucher; each path is the Location text joined
        ' directly to a file name, so Location must end with a separator.
        If receiver = "995" Then
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("CLIENT_RV_995"))

        Else
            If Gift = "1" Then
                objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("GIFT_VOUCHER"))
            Else
                objXrpFilter.Load((Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("CLIENT_RV")))
            End If

        End If
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub Frm_Print_RV_A4_Dynamic_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Closing and disposing here frees the report document, which is held for the whole life
        ' of the form.
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_RV()
        ' Opens the invoice folder in the shell even when the export failed.
        Process.Start(Frm_Main.Invoice_Directory)


    End Sub


    Private Sub B_Email_Click(sender As Object, e As EventArgs) Handles B_Email.Click
        Export_RV()
        ' Export_RV sets file_name_dir to Nothing on failure, and File.Exists returns False for
        ' that, so no mail is attempted without a PDF.
        If Not File.Exists(file_name_dir) Then Exit Sub

        Try
            Dim emailsubject = Frm_Main.Soft_Name & " - Receipt Voucher"

            Dim emailbody = "Dear Client,

Attached you may find your Receipt Voucher in PDF format.

Best Regards,

" & Frm_Main.Business_Name & "




       Powered by BrimeLia www.vendor-site.example +1 555 0100"
            ' Any exception from sending is reduced to a generic message; the PDF stays in the
            ' invoice folder either way.
            C_Send_Email.Fn_Send_Email("1", emailsubject, emailbody, file_name_dir, Email)

        Catch
            Cls_Other_Functions.LocalizedMsgBox("Something went wrong; email not sent")
        End Try

    End Sub
    Public Sub Export_RV()
        ' The file name is concatenated to Invoice_Directory below without adding a separator, so
        ' the setting is expected to end with one.
        file_name_dir = Frm_Main.Invoice_Directory
        If (Not Directory.Exists(file_name_dir)) Then
            Directory.CreateDirectory(file_name_dir)
        End If

        ' The stamp runs from year down to second as 14 digits, so an export in a new second gets
        ' its own file.
        file_name_dir &= "Receipt_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"
        Try
            Dim Export_Options As ExportOptions
            Dim Diskopts As New DiskFileDestinationOptions
            Dim formatType As New PdfRtfWordFormatOptions

            Diskopts.DiskFileName = file_name_dir
            ' The settings are made on the report's own ExportOptions object, so Export reads them
            ' from the document itself.
            Export_Options = objXrpFilter.ExportOptions
            With Export_Options
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = Diskopts
                .FormatOptions = formatType
            End With
            objXrpFilter.Export()

        Catch ex As Exception
            ' Clearing the path tells the e-mail handler that nothing was written.
            file_name_dir = Nothing
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
        End Try
    End Sub

End Class
