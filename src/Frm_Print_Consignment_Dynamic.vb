' Shows a consignment document as a Crystal report, exports it to a timestamped PDF, and
' optionally emails that PDF. The Load handler picks the report template, fills it from the
' database and binds it to the viewer. The export routine builds the PDF path and stores it in
' file_name_dir, which the email handler then attaches. The caller must set Split_Flag, InvoiceID
' and Email before the form loads or before its buttons are used.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Print_Consignment_Dynamic

    Dim objDataView As DataView
    Dim objXrpFilter As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim con As SqlConnection
    ''' <summary>
    ''' When this is "1" the split consignment report is used; any other value, including Nothing,
    ''' selects the regular consignment template.
    ''' </summary>
    Public Split_Flag As String
    Public receiver As String
    Public file_name_dir As String
    Public Email As String
    Public Email_Flag As String
    Public Bulk_ID As String
    Public Total_SMS As String

    Public InvoiceID As String

    Private Sub Frm_Print_Consignment_Dynamic_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Apply language and theme
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection()
        ' The connection string is the first entry in appSettings, taken by position rather than
        ' by key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim adp As New SqlDataAdapter
        Dim command As New SqlCommand
        adp.SelectCommand = command
        adp.SelectCommand.Connection = con


        ' Logo and Display are joined with no condition, so their columns are repeated on every
        ' invoice detail row for the selected counter.
        adp.SelectCommand.CommandText = "select * from Z_Invoice_Details ZZ,Z_Invoice Z
                            ,Logo,Display 
            Where Z.Counter=@Counter
            and ZZ.Counter =@Counter 
            "
        ' Concatenating with an empty string turns the counter into a string for the parameter,
        ' and a Nothing counter becomes "".
        adp.SelectCommand.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
        Dim ds_Consignment As New DataSet3
        ' The adapter opens and closes the connection itself because it is closed at this point.
        adp.Fill(ds_Consignment, "Z_Invoice")
        objDataView = New DataView(ds_Consignment.Tables("Z_Invoice"))

        If Split_Flag = "1" Then
            ' The Location value is joined directly to the file name, so it must already end with
            ' a path separator.
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_Consignment_Split.rpt")
        Else
            Dim consignmentTemplate As String = Frm_Main.ds_CrystalReports.Rows(0).Item("Consignment")
            ' Template 3 wins over template 2 when both boxes are checked. For example,
            ' "Consignment.rpt" becomes "Consignment3.rpt", and with neither box checked the base
            ' name is used unchanged.
            If Frm_Operations_Consignment_Order.CB_Invoice_Template3.Checked Then
                consignmentTemplate = consignmentTemplate.Replace(".rpt", "") + "3.rpt"
            ElseIf Frm_Operations_Consignment_Order.CB_Invoice_Template2.Checked Then
                consignmentTemplate = consignmentTemplate.Replace(".rpt", "") + "2.rpt"
            End If
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + consignmentTemplate)
        End If
        objXrpFilter.SetDataSource(objDataView)

        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Export_Invoice()

        ' Opens the invoice folder in the shell so the user can find the PDF that was just
        ' written.
        Process.Start(Frm_Main.Invoice_Directory)


        Exit Sub
    End Sub

    Private Sub B_Email_Click(sender As Object, e As EventArgs) Handles B_Email.Click
        Export_Invoice()

        Dim subject As String = Frm_Main.Soft_Name + " - Consignment Details"
        Dim body As String = "Dear Client," & vbNewLine & vbNewLine & "Attached you may find your consignment details in PDF format." & vbNewLine & vbNewLine & "Best Regards," & vbNewLine & vbNewLine & Frm_Main.Business_Name & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & "       " + "Powered by BrimeLia www.vendor.example +000 00 000000"
        ' file_name_dir now holds the full path written by Export_Invoice, so the email carries
        ' the PDF from this click.
        C_Send_Email.Fn_Send_Email("1", subject, body, file_name_dir, Email)
    End Sub

    Sub Export_Invoice()

        file_name_dir = Frm_Main.Invoice_Directory
        If Not System.IO.Directory.Exists(file_name_dir) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If
        ' With InvoiceID "42" the name is "CON42_" followed by the 14-digit local timestamp and
        ' ".pdf". Invoice_Directory must end with a separator for the file to land inside it.
        file_name_dir += "CON" & InvoiceID & "_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"
        objXrpFilter.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, file_name_dir)
    End Sub


    Private Sub Frm_Print_Consignment_Dynamic_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If objXrpFilter IsNot Nothing Then
            ' Releases the report engine's resources when the form closes.
            objXrpFilter.Close()
            objXrpFilter.Dispose()
        End If

    End Sub

End Class
