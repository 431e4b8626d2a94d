' Shows one purchase order's gold inventory lines in a Crystal Reports viewer and can export that
' same report to a timestamped PDF. On load, it queries the supplier name, order totals and
' non-deleted inventory rows for the public PO_ID, binds them through a DataView to a report file,
' and hands the report to the viewer. The export reuses the report document that the load fills,
' so it should run only after the form has loaded.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Public Class Frm_Print_PO_Gold_Inventory
    Dim objDataView As DataView
    Dim objXrpFilter As ReportDocument = New ReportDocument
    Dim con As SqlConnection
    ''' <summary>
    ''' Load reads PO_ID, so callers must set it before showing the form; Nothing is sent as an
    ''' empty string parameter.
    ''' </summary>
    Public receiver, PO_ID As String
    Private Sub Frm_Print_PO_Gold_Inventory_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first appSettings entry; Fill opens and closes the
        ' connection itself.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)
        Dim DA As New SqlDataAdapter
        Dim DA2 As New SqlDataAdapter


        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' 
        '***********Query table get data from database to print with Crystal report
        DA.SelectCommand = New SqlCommand()
        DA.SelectCommand.Connection = con
        ' Suppliers is joined through the WHERE clause, only rows with delete_flag '0' are kept,
        ' and the newest inventory ID comes first. The order's PO_ID is aliased as PO_PO_ID
        ' because Inventory.* also returns a PO_ID column.
        DA.SelectCommand.CommandText = "SELECT  Suppliers.Name,Purchase_Order.PO_Type, Purchase_Order.Total_Cost_Price AS PO_TOTAL_COST, Purchase_Order.Total_Selling_Price AS PO_TOTAL_SELLING, Purchase_Order.Total_Labor_Cost_Price, Purchase_Order.Supplier_Invoice, 
                  Purchase_Order.Remarks AS PO_REMARKS, Purchase_Order.PO_ID AS PO_PO_ID,Purchase_Order.Total_Weight_Gold_995, Inventory.*
FROM    Suppliers, Purchase_Order INNER JOIN
                  Inventory ON Purchase_Order.PO_ID = Inventory.PO_ID
                Where Suppliers.ID=Purchase_Order.S_ID and Purchase_Order.PO_ID=@PO_ID and Inventory.delete_flag='0' order by Inventory.ID Desc
                    "
        DA.SelectCommand.Parameters.AddWithValue("@PO_ID", If(PO_ID, String.Empty))
        Dim ds As New DataSet3

        ds.Clear()
        DA.Fill(ds, "Purchase_Order_Inventory")

        objDataView = New DataView(ds.Tables("Purchase_Order_Inventory"))
        ' The Location value is joined directly to the file name, so it must already end with a
        ' path separator.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_PO_GOLD_Inventory.rpt")
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub


    Private Sub B_Export_PDF_Click(sender As Object, e As EventArgs) Handles B_Export_PDF.Click
        Export_To_PDF()
        ' The folder opens even when the export failed, because Export_To_PDF reports errors
        ' itself and does not rethrow them.
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    Public Sub Export_To_PDF()
        'Create a folder where you want to save the pdf file 'Report_GoldPOyyyyMMddHHmmss.pdf'
        Dim newPath As String
        newPath = Frm_Main.Invoice_Directory
        If Not System.IO.Directory.Exists(newPath) Then
            System.IO.Directory.CreateDirectory(newPath)
        End If
        ' The name gets a 14-digit timestamp accurate to the second, so two exports within the
        ' same second target the same file. Invoice_Directory must end with a separator.
        newPath = newPath + "Report_GoldPO" + Now.ToString("yyyyMMddHHmmss") + ".pdf"

        'Try Catch block of codes that would create a pdf file in the folder created in the above directory
        Try
            Dim objExportOptions As ExportOptions
            Dim objDiskFileDestinationOptions As New DiskFileDestinationOptions()
            Dim objPdfRtfWordFormatOptions As New PdfRtfWordFormatOptions()

            objDiskFileDestinationOptions.DiskFileName = newPath
            With objXrpFilter

                objExportOptions = .ExportOptions

                With objExportOptions

                    .ExportDestinationType = ExportDestinationType.DiskFile

                    .ExportFormatType = ExportFormatType.PortableDocFormat

                    .DestinationOptions = objDiskFileDestinationOptions

                    .FormatOptions = objPdfRtfWordFormatOptions

                End With

                ' Any export failure is caught below and shown as the full exception text.
                .Export()

            End With

        Catch ex As Exception

            LocalizedMsgBox(ex.ToString())

        End Try
    End Sub
End Class
