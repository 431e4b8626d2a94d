' Shows a quotation in a Crystal Reports viewer and exports it to PDF, either opening the output
' folder or emailing the file. On load, rows from Z_Invoice_Details, Z_Invoice, Logo and Display
' for Frm_Main.Counter are bound to a report file picked from checkboxes on the quotation form,
' and that report is kept in objXrpFilter. Both buttons call Export_Invoice, which writes the PDF
' from that same loaded report, so the form must have loaded first. The report is closed and
' disposed when the form is disposed.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Configuration

Public Class Frm_Print_Quotation_A4_Dynamic
    Dim objDataView As DataView
    Dim objXrpFilter As New ReportDocument
    Dim con As SqlConnection
    Public Split_Flag As String
    Public receiver As String
    Public file_name_dir As String
    Public Email As String
    Public Email_Flag As String
    Public Bulk_ID As String
    Public Total_SMS As String
    ''' <summary>
    ''' InvoiceID is used only in the exported file name.
    ''' </summary>
    Public InvoiceID As String

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_Invoice()
        ' Opens the output folder in the shell, not the PDF itself.
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub
    Private Sub B_Email_Click(sender As Object, e As EventArgs) Handles B_Email.Click

        Export_Invoice()
        Dim subject As String
        Dim body As String
        subject = Frm_Main.Soft_Name & " - Quotation Details"
        body = "Dear Client," & vbCrLf & vbCrLf & "Attached you may find your quotation details in PDF format." & _
            vbCrLf & vbCrLf & "Best Regards," & vbCrLf & vbCrLf & Frm_Main.Business_Name & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "       Powered by BrimeLia www.vendor-site.example +10000000000"
        Dim ATTACH_FILE_NAME_AND_DIR As String = file_name_dir
        ' Export_Invoice has just replaced file_name_dir with the full path of the new PDF, so
        ' that file is the one attached; the recipient is the public Email field.
        C_Send_Email.Fn_Send_Email("1", subject, body, ATTACH_FILE_NAME_AND_DIR, Email)
    End Sub
    Public Sub Export_Invoice()
        file_name_dir = Frm_Main.Invoice_Directory
        If System.IO.Directory.Exists(file_name_dir) = False Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If
        ' No separator is added, so Invoice_Directory must end with one; for example, InvoiceID
        ' "57" gives QUOTE57_ plus a 14-digit timestamp and .pdf, and two exports within the same
        ' second get the same name.
        file_name_dir = file_name_dir & "QUOTE" & InvoiceID & "_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"
        objXrpFilter.ExportToDisk(ExportFormatType.PortableDocFormat, file_name_dir)
    End Sub
    Private Sub Frm_Print_Quotation_A4_Dynamic_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)
        LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first entry in appSettings.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim SQLADAPTER As New SqlDataAdapter
        Dim SQLADAPTER2 As New SqlDataAdapter
        SQLADAPTER.SelectCommand = New SqlCommand
        SQLADAPTER.SelectCommand.Connection = con
        ' Split_Flag is only ever set to "1" here; otherwise it keeps whatever value a caller gave
        ' it.
        If Frm_Operations_Quotation_Order.CB_Split_Charges.Checked = True Then
            Split_Flag = "1"
        End If

        SQLADAPTER.SelectCommand.CommandText = "select * from Z_Invoice_Details ZZ, Z_Invoice Z ,Logo,Display 
            Where Z.Counter=@Counter and ZZ.Counter =@Counter 
            "
        ' The one @Counter value filters both the header and the detail table, and an empty string
        ' is sent when Frm_Main.Counter is Nothing.
        SQLADAPTER.SelectCommand.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))


        Dim ds As New DataSet3
        ' Fill opens and closes the connection itself and puts every column into the Z_Invoice
        ' table of DataSet3.
        SQLADAPTER.Fill(ds, "Z_Invoice")
        objDataView = New DataView(ds.Tables("Z_Invoice"))
        ' The split layout takes priority over the template checkboxes, and the report file name
        ' is appended directly to the Location column.
        If Split_Flag = "1" Then
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_Quotation_Split.rpt")
        Else
            Dim reportName As String = Frm_Main.ds_CrystalReports.Rows(0).Item("Quotation")
            ' Template 3 is checked before template 2; for example, a Quotation value of
            ' "CR_Quotation.rpt" becomes "CR_Quotation3.rpt".
            If Frm_Operations_Quotation_Order.CB_Invoice_Template3.Checked Then
                reportName = reportName.Replace(".rpt", "") & "3.rpt"
            ElseIf Frm_Operations_Quotation_Order.CB_Invoice_Template2.Checked Then
                reportName = reportName.Replace(".rpt", "") & "2.rpt"
            End If
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + reportName)
        End If
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub Frm_Print_Quotation_A4_Dynamic_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub

End Class
