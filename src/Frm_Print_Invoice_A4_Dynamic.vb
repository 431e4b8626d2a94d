' Loads the invoice rows for the counter held in Frm_Main into a typed dataset, picks a Crystal
' Reports template from the sales-order form's checkboxes, and shows it in the viewer. The buttons
' export that loaded report to Word or PDF in the invoice directory under a timestamped name. The
' email button exports a PDF and hands its path to the mail sender. Every handler shares
' objXrpFilter, so exports only work after Load has bound it, and FormClosing closes and disposes
' it.
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class Frm_Print_Invoice_A4_Dynamic

    Dim objDataView As DataView
    Dim objXrpFilter As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim con As SqlConnection
    ''' <summary>
    ''' Load sets this to "1" only when split charges is checked; otherwise it keeps any value a
    ''' caller assigned, and any value other than "1" picks the normal template.
    ''' </summary>
    Public Split_Flag As String
    ''' <summary>
    ''' file_name_dir first holds the directory and then the full path of the latest export, which
    ''' B_Email reads straight after Export_Invoice.
    ''' </summary>
    Public receiver, file_name_dir, Email, Email_Flag, Bulk_ID As String
    Public Total_SMS As String
    Public InvoiceID As String
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        file_name_dir = Frm_Main.Invoice_Directory
        If Not Directory.Exists(file_name_dir) Then
            Directory.CreateDirectory(file_name_dir)
        End If
        ' The directory is concatenated directly, so Invoice_Directory must end with a separator;
        ' InvoiceID "105" gives INV105_ followed by fourteen timestamp digits and ".doc".
        file_name_dir += "INV" + InvoiceID + "_" + Now.ToString("yyyyMMddHHmmss") + ".doc"

        objXrpFilter.ExportToDisk(ExportFormatType.WordForWindows, file_name_dir)
        ' Opens the folder in the shell, not the exported file.
        Process.Start(Frm_Main.Invoice_Directory)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_Invoice()
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    Private Sub B_Email_Click(sender As Object, e As EventArgs) Handles B_Email.Click

        Export_Invoice()

        Dim Subject As String = Frm_Main.Soft_Name + " - Purchase Details"
        Dim Message As String = "Dear Client," + vbCrLf + vbCrLf + "Attached you may find your purchase details in PDF format." + vbCrLf + vbCrLf + "Best Regards," + vbCrLf + vbCrLf + Frm_Main.Business_Name + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + "       Powered by Sample Vendor www.vendor.example 555-0100"
        ' Attaches the PDF path that Export_Invoice just stored; Email must already be set by the
        ' caller.
        C_Send_Email.Fn_Send_Email("1", Subject, Message, file_name_dir, Email)

    End Sub

    Public Sub Export_Invoice()
        file_name_dir = Frm_Main.Invoice_Directory

        If Not Directory.Exists(file_name_dir) Then
            Directory.CreateDirectory(file_name_dir)
        End If

        file_name_dir += "INV" + InvoiceID + "_" + Now.ToString("yyyyMMddHHmmss") + ".pdf"

        objXrpFilter.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, file_name_dir)
    End Sub

    Private Sub Frm_Print_Invoice_A4_Dynamic_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlClient.SqlConnection
        ' Takes the first appSettings entry by position, not by key.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Me.BringToFront()
        Me.Activate()


        Dim Da As New SqlDataAdapter
        Dim Da_2 As New SqlDataAdapter

        Da.SelectCommand = New SqlCommand

        Da.SelectCommand.Connection = con

        ' Reads the checkbox on the sales-order form's default instance, so that form's current
        ' state decides the template.
        If Frm_Operations_Sales_Order.CB_Split_Charges.Checked = True Then
            Split_Flag = "1"
        End If

        ' Logo and Display have no join condition, so each matching invoice row is paired with
        ' every row of those two tables.
        Da.SelectCommand.CommandText = "select * from Z_Invoice_Details ZZ, Z_Invoice Z ,Logo,Display 
            Where Z.Counter=@Counter and ZZ.Counter =@Counter 
            "
        Da.SelectCommand.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        Dim Ds As New DataSet3

        ' Fill opens and closes the unopened connection itself.
        Da.Fill(Ds, "Z_Invoice")
        objDataView = New DataView(Ds.Tables("Z_Invoice"))

        If Split_Flag = "1" Then
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_Invoice_Split.rpt")
        Else
            Dim invoiceTemplate As String = Frm_Main.ds_CrystalReports.Rows(0).Item("Invoice")
            If Frm_Operations_Sales_Order.CB_Invoice_Template3.Checked = True Then
                ' "Invoice.rpt" becomes "Invoice3.rpt"; Template3 is checked first, so it wins
                ' when both boxes are ticked.
                invoiceTemplate = invoiceTemplate.Replace(".rpt", "") + "3.rpt"
            ElseIf Frm_Operations_Sales_Order.CB_Invoice_Template2.Checked = True Then
                invoiceTemplate = invoiceTemplate.Replace(".rpt", "") + "2.rpt"
            End If
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + invoiceTemplate)
        End If

        objXrpFilter.SetDataSource(objDataView) 'send the data to a report object

        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    Private Sub Frm_Print_Invoice_A4_Dynamic_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not objXrpFilter Is Nothing Then
            objXrpFilter.Close()
            objXrpFilter.Dispose()
        End If
    End Sub

End Class
