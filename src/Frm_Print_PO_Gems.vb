' Shows a gems purchase order and can save it as a PDF. On form load, it loads one PO_ID's
' supplier name, header totals and detail rows with delete_flag '0' into a DataSet3 table, and
' feeds them through a DataView into the CR_PO_Gems template shown in the viewer. Export_To_PDF
' writes the already loaded objXrpFilter to a timestamped file in Frm_Main.Invoice_Directory, and
' the button then opens that folder. When the form closes, it detaches the viewer and then closes
' the report, so export only works between Load and close.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO

Public Class Frm_Print_PO_Gems

    Dim objDataView As DataView
    ''' <summary>
    ''' The one report document for this form; Load binds data to it, export writes it, and
    ''' FormClosed releases it.
    ''' </summary>
    Dim objXrpFilter As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim con As SqlConnection
    Public receiver As String
    Public PO_ID As String

    Private Sub Frm_Print_PO_Gems_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first appSettings value by index; the config order decides
        ' the database.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim da As New SqlDataAdapter
        Dim da2 As New SqlDataAdapter

        da.SelectCommand = New SqlCommand
        da.SelectCommand.Connection = con

        da.SelectCommand.CommandText = "SELECT  Suppliers.Name, Purchase_Order.PO_Type, Purchase_Order.Total_Cost_Price AS PO_TOTAL_COST, Purchase_Order.Total_Selling_Price AS PO_TOTAL_SELLING, Purchase_Order.Total_Labor_Cost_Price, Purchase_Order.Supplier_Invoice, 
                  Purchase_Order.Remarks AS PO_REMARKS, Purchase_Order.PO_ID AS PO_PO_ID, Purchase_Order_Details.*
FROM    Suppliers, Purchase_Order INNER JOIN
                  Purchase_Order_Details ON Purchase_Order.PO_ID = Purchase_Order_Details.PO_ID
                Where Suppliers.ID=Purchase_Order.S_ID and Purchase_Order.PO_ID=@PO_ID and Purchase_Order_Details.delete_flag='0' order by Purchase_Order_Details.ID Desc
                    "
        ' Nothing becomes an empty string so the query parameter is never left without a value.
        da.SelectCommand.Parameters.AddWithValue("@PO_ID", If(PO_ID, ""))
        Dim ds_CrystalReports As New DataSet3


        ds_CrystalReports.Clear()

        ' The adapter opens the closed connection only for this fill and closes it again; detail
        ' rows come back with the highest ID first.
        da.Fill(ds_CrystalReports, "Purchase_Order")

        objDataView = New DataView(ds_CrystalReports.Tables("Purchase_Order"))
        ' The folder comes from the Location column of row 0 of Frm_Main.ds_CrystalReports, so
        ' that table needs a row, and the folder text needs a trailing separator.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_PO_Gems.rpt")
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub
    Private Sub B_Export_PDF_Click(sender As Object, e As EventArgs) Handles B_Export_PDF.Click
        Export_To_PDF()

        ' Called after export whatever its outcome, since Export_To_PDF handles its own errors and
        ' returns nothing.
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub
    Sub Export_To_PDF()

        Dim backup As String
        Dim Directory As String
        Directory = Frm_Main.Invoice_Directory


        If Not System.IO.Directory.Exists(Directory) Then
            System.IO.Directory.CreateDirectory(Directory)
        End If

        ' Plain concatenation: a directory without a trailing separator merges into the file name,
        ' and exports within the same second share one name.
        backup = Directory & "Report_GemsPO" + Now().ToString("yyyyMMddHHmmss") + ".pdf"

        Try

            Dim CrDiskFileDestinationOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions()
            Dim CrExportOptions As CrystalDecisions.Shared.ExportOptions
            Dim CrFormatTypeOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions()

            CrDiskFileDestinationOptions.DiskFileName = backup

            ' Changes here go straight into the report document's own export settings, which
            ' Export reads.
            CrExportOptions = objXrpFilter.ExportOptions


            With CrExportOptions

                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                .DestinationOptions = CrDiskFileDestinationOptions
                .FormatOptions = CrFormatTypeOptions


            End With

            objXrpFilter.Export()

        Catch ex As Exception

            ' Shows the whole exception text and returns normally instead of rethrowing.
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString())
            Exit Sub
        End Try

    End Sub

    Private Sub Frm_Print_PO_Gems_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is detached before the report is closed, so it no longer refers to a disposed
        ' document.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
