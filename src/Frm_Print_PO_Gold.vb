' Prints a gold purchase order and can save it as a PDF. Load queries one PO_ID's supplier name,
' header totals including Total_Weight_Gold_995, and its detail rows with delete_flag '0' into a
' DataSet3 table. It then passes those rows through a DataView into the CR_PO_GOLD template shown
' in the viewer. The export button saves the loaded objXrpFilter as a timestamped PDF in
' Frm_Main.Invoice_Directory and opens that folder. The report document is shared by Load, export
' and FormClosed, so it must be loaded before export and is released on close.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO

Public Class Frm_Print_PO_Gold

    Dim objDataView As DataView
    ''' <summary>
    ''' Lives for the whole form: loaded in Load, exported by Export_To_PDF, closed and disposed in
    ''' FormClosed.
    ''' </summary>
    Dim objXrpFilter As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim con As SqlConnection
    Public receiver As String
    Public PO_ID As String

    Private Sub Frm_Print_PO_Gold_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The first appSettings entry is picked by position, so the config order matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim da As New SqlDataAdapter
        Dim da2 As New SqlDataAdapter

        da.SelectCommand = New SqlCommand
        da.SelectCommand.Connection = con

        da.SelectCommand.CommandText = "SELECT  Suppliers.Name,Purchase_Order.PO_Type, Purchase_Order.Total_Cost_Price AS PO_TOTAL_COST, Purchase_Order.Total_Selling_Price AS PO_TOTAL_SELLING, Purchase_Order.Total_Labor_Cost_Price, Purchase_Order.Supplier_Invoice, 
                  Purchase_Order.Remarks AS PO_REMARKS, Purchase_Order.PO_ID AS PO_PO_ID,Purchase_Order.Total_Weight_Gold_995, Purchase_Order_Details.*
FROM    Suppliers, Purchase_Order INNER JOIN
                  Purchase_Order_Details ON Purchase_Order.PO_ID = Purchase_Order_Details.PO_ID
                Where Suppliers.ID=Purchase_Order.S_ID and Purchase_Order.PO_ID=@PO_ID and Purchase_Order_Details.delete_flag='0' order by Purchase_Order_Details.ID Desc
                    "
        ' If PO_ID was never assigned, an empty string is passed so that the parameter has a
        ' value.
        da.SelectCommand.Parameters.AddWithValue("@PO_ID", If(PO_ID, ""))
        Dim ds_CrystalReports As New DataSet3


        ds_CrystalReports.Clear()

        ' Fill manages the connection itself; the result table is named "Purchase_Order" and is
        ' sorted by detail ID, descending.
        da.Fill(ds_CrystalReports, "Purchase_Order")

        objDataView = New DataView(ds_CrystalReports.Tables("Purchase_Order"))
        ' Needs Frm_Main.ds_CrystalReports to hold at least one row whose Location ends with a
        ' path separator, because the file name is appended directly.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_PO_GOLD.rpt")
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub
    Private Sub Frm_Print_PO_Gold_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the viewer's source first so it stops pointing at the document that is about to
        ' be disposed.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
    Private Sub B_Export_PDF_Click(sender As Object, e As EventArgs) Handles B_Export_PDF.Click
        Export_To_PDF()

        ' Opens the invoice folder even if the export failed, because errors are handled inside
        ' Export_To_PDF.
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub
    Sub Export_To_PDF()

        Dim backup As String
        Dim Directory As String
        Directory = Frm_Main.Invoice_Directory


        If Not System.IO.Directory.Exists(Directory) Then
            System.IO.Directory.CreateDirectory(Directory)
        End If

        ' Nothing separates directory and name, so Invoice_Directory needs a trailing separator;
        ' second-level timestamps let quick repeat exports produce the same name.
        backup = Directory & "Report_GoldPO" + Now().ToString("yyyyMMddHHmmss") + ".pdf"

        Try

            Dim CrDiskFileDestinationOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions()
            Dim CrExportOptions As CrystalDecisions.Shared.ExportOptions
            Dim CrFormatTypeOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions()

            CrDiskFileDestinationOptions.DiskFileName = backup

            ' These are the report document's own export options, so setting them here sets up the
            ' Export call.
            CrExportOptions = objXrpFilter.ExportOptions


            With CrExportOptions

                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                .DestinationOptions = CrDiskFileDestinationOptions
                .FormatOptions = CrFormatTypeOptions


            End With

            objXrpFilter.Export()

        Catch ex As Exception

            ' Errors surface only as this message with the full exception text; the sub returns
            ' without signalling failure.
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString())
            Exit Sub
        End Try

    End Sub
End Class
