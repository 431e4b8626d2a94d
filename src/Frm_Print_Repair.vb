' Shows a Crystal report of the rows from Z_MO and Display that match the warehouse selected on
' the repair order form, and lets the user save it as a PDF or email it. The load handler queries
' the database, fills a DataSet2 table, picks the MO or SO report template based on receiver, and
' binds the data to the viewer. Export_Report writes a PDF into the invoice directory and stores
' its path in file_name_dir, and the email button reuses that path. The report document lives as
' long as the form and is released when the form closes.
Imports System.Data.SqlClient
Imports System.Configuration
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO

Public Class Frm_Print_Repair

    Dim con As SqlConnection
    Public receiver As String
    Dim objDataView As DataView
    Dim objDataViewTotals As DataView
    Dim objXrpFilter As New ReportDocument
    Public file_name_dir As String
    Public Email As String
    Private Sub Frm_Print_Repair_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection()
        ' The connection string is the first appSettings entry by position, so reordering the
        ' config entries changes which database is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        Dim dsRepairs As DataSet
        Dim aplRepairs As SqlDataAdapter
        Dim cmdSelect As SqlCommand

        aplRepairs = New SqlDataAdapter
        cmdSelect = New SqlCommand

        cmdSelect.Connection = con
        cmdSelect.CommandText = "select * from Z_MO Z,Display 
            Where Z.Warehouse = @Warehouse"
        ' The warehouse is read from the repair order form's default instance, so whatever that
        ' combo box shows at load time decides which rows appear.
        cmdSelect.Parameters.AddWithValue("@Warehouse", Frm_Operations_Repair_Order.CB_Warehouse.Text)

        aplRepairs.SelectCommand = cmdSelect

        dsRepairs = New DataSet2

        aplRepairs.Fill(dsRepairs, "Repairs_DS")

        objDataView = New DataView(dsRepairs.Tables("Repairs_DS"))

        ' The template path is Location joined directly to the file name, so Location must end
        ' with a path separator.
        If receiver = "Repair Order" Then
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("MO"))
        Else
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("SO"))
        End If

        Dim Report_Name As String
        Report_Name = Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("MO")
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub
    Public Sub Export_Report()
        file_name_dir = Frm_Main.Invoice_Directory
        If Not System.IO.Directory.Exists(file_name_dir) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If
        ' The directory string is joined directly to the file name, so Invoice_Directory must end
        ' with a separator; the name is JobOrder_ plus a 14-digit timestamp accurate to the
        ' second.
        file_name_dir += "JobOrder_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"
        objXrpFilter.ExportToDisk(ExportFormatType.PortableDocFormat, file_name_dir)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim Subject As String = Frm_Main.Soft_Name & " - Order Details"
        Dim Body As String
        Body = "Dear Client,

Attached you may find your Order details in PDF format.

Best Regards,

" & Frm_Main.Business_Name & "




       Powered by BrimeLia www.vendorsite.example +15550100"
        ' file_name_dir is set only by Export_Report, so the attachment is the last PDF exported
        ' from this form, or a new one if none was exported yet. Email must be set by the caller.
        If String.IsNullOrEmpty(file_name_dir) Then
            Export_Report()
        End If
        C_Send_Email.Fn_Send_Email("1", Subject, Body, file_name_dir, Email)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_Report()
        ' Opens the invoice folder in the shell rather than the PDF itself.
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    Private Sub Frm_Print_Repair_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The report is closed before it is disposed, once the viewer no longer needs it.
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
