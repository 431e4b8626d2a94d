' Shows an inventory validation report in a Crystal Reports viewer and can export it to PDF. The
' receiver value picks the source: "RFID" takes the SQL and the image checkbox from the RFID
' validation form, and any other value takes them from the validation report form. Results fill
' the Inventory_Validation table of DataSet3 and are bound through a DataView. Export_Report
' writes the loaded report into Invoice_Directory and opens that folder. Closing the form detaches
' the viewer before the report is disposed.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Configuration
Imports System.IO

Public Class Frm_Print_Remaining_Items_Reportvb
    Dim con As SqlConnection
    Public receiver As String
    Dim objDataView As DataView
    Dim objXrpFilter As New ReportDocument
    Public file_name_dir As String
    Public SQLQUERY As String
    Private Sub Frm_Print_Remaining_Items_Reportvb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim SQLADAPTER As New SqlDataAdapter
        Dim SQLADAPTER2 As New SqlDataAdapter
        SQLADAPTER.SelectCommand = New SqlCommand
        SQLADAPTER.SelectCommand.Connection = con
        ' Any receiver other than "RFID", including Nothing, uses the report form's query.
        If receiver = "RFID" Then
            SQLADAPTER.SelectCommand.CommandText = Frm_Operations_Inventory_Validation_RFID.Public_SQL
        Else
            SQLADAPTER.SelectCommand.CommandText = Frm_Operations_Inventory_Validation_Report.public_sql
        End If

        Dim ds As New DataSet3
        SQLADAPTER.Fill(ds, "Inventory_Validation")
        objDataView = New DataView(ds.Tables("Inventory_Validation"))
        If receiver = "RFID" Then
            ' If reading the checkbox or loading the image layout throws, the plain layout is
            ' loaded instead; an error in that second load is not caught.
            Try
                If Frm_Operations_Inventory_Validation_RFID.CB_SHOW_IMAGES.Checked = True Then
                    objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_Inventory_Validation1.rpt")
                Else
                    objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_Inventory_Validation.rpt")
                End If
            Catch
                objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_Inventory_Validation.rpt")
            End Try
        Else
            Try
                If Frm_Operations_Inventory_Validation_Report.CB_SHOW_IMAGES.Checked = True Then
                    objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_Inventory_Validation1.rpt")
                Else
                    objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_Inventory_Validation.rpt")
                End If
            Catch
                objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_Inventory_Validation.rpt")
            End Try

        End If


        ' The DataView covers the whole table with no filter, so the report shows every row the
        ' query returned.
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub
    Public Sub Export_Report()
        file_name_dir = Frm_Main.Invoice_Directory
        If System.IO.Directory.Exists(file_name_dir) = False Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If
        ' Invoice_Directory is used as a prefix with no separator added, giving
        ' RemainigItemsReport_ plus a 14-digit timestamp and .pdf.
        file_name_dir = file_name_dir & "RemainigItemsReport_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"
        objXrpFilter.ExportToDisk(ExportFormatType.PortableDocFormat, file_name_dir)
        ' Opens the folder rather than the new file.
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Export_Report()

    End Sub

    Private Sub Frm_Print_Remaining_Items_Reportvb_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clearing the viewer's source first means the viewer no longer points at the document
        ' that is being closed.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
