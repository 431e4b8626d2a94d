' Previews and exports the inventory audit log. Load runs the SQL text held in
' Frm_Reports_Inventory_Audit_Log.Print_SQl, so that form must set it first; it then loads the
' .rpt file from the configured report location and binds the result to it. The button calls
' Export_PDF, which writes a PDF into the invoice directory, then opens that directory. The report
' is closed when the form closes and disposed only when the form itself is disposed.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Public Class Frm_Print_Audit_Log

    Dim objDataView As DataView
    Dim objXrpFilter As New ReportDocument
    Dim con As SqlConnection
    Public receiver As String
    Public file_name_dir As String

    Private Sub Frm_Print_Audit_Log_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)

        ApplyHoverTranslations(Me)

        con = New SqlConnection

        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim da, SDA As New SqlDataAdapter

        da.SelectCommand = New SqlCommand
        da.SelectCommand.Connection = con
        da.SelectCommand.CommandText = Frm_Reports_Inventory_Audit_Log.Print_SQl

        Dim ds As New DataSet3
        da.Fill(ds, "Inventory_Audit_Log")

        objDataView = New DataView(ds.Tables("Inventory_Audit_Log"))

        ' The path is the Location of the first row of ds_CrystalReports joined directly to the
        ' file name, so Location must end with a path separator.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_Inventory_Audit_Log.rpt")

        objXrpFilter.SetDataSource(objDataView)
        Me.CrystalReportViewer1.ReportSource = objXrpFilter
        Me.CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    Sub Export_PDF()
        file_name_dir = Frm_Main.Invoice_Directory
        If Not System.IO.Directory.Exists(file_name_dir) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If

        ' The stamp has second resolution, so two exports in the same second target the same file
        ' name; afterwards file_name_dir holds the full file path.
        file_name_dir &= "Audit_Log_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"
        ' There is no error handling here, so a failed export throws to Button1_Click before
        ' Process.Start runs.
        objXrpFilter.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, file_name_dir)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Export_PDF()

        Process.Start(Frm_Main.Invoice_Directory)

    End Sub

    Private Sub Frm_Print_Audit_Log_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
    End Sub

    Private Sub Frm_Print_Audit_Log_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        objXrpFilter.Dispose()
    End Sub
End Class
