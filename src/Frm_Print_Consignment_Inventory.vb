' Shows consignment inventory in a report whose layout and query depend on receiver. The value
' "Images4" selects a catalogue with four items per row. Any other value selects a plain list
' sorted by barcode, which also gets a one-row totals table. The layout file path is built from
' the first row of Frm_Main.ds_CrystalReports. Because receiver is read only during Load, it must
' be set before the form is shown. Export_Order writes the report to a timestamped PDF in a fixed
' folder, and Button1_Click opens that folder afterwards.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports CrystalDecisions.Shared

Public Class Frm_Print_Consignment_Inventory
    Dim objDataView As DataView
    Dim objXrpFilter As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim con As SqlConnection
    Public receiver As String
    Public file_name_dir As String

    Private Sub Frm_Print_Consignment_Inventory_Load(sender As Object, e As EventArgs) Handles Me.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection()
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim da As New SqlDataAdapter()
        Dim da1 As New SqlDataAdapter()
        da.SelectCommand = New SqlCommand()
        da.SelectCommand.Connection = con
        If receiver = "Images4" Then
            ' ROW_NUMBER numbers the items by ID. FLOOR((row_num - 1) / 4) groups each run of
            ' four, and row_num % 4 picks the slot within the group. For example, rows 5 to 8 form
            ' group 1: row 5 gives 5 % 4 = 1 and fills Barcode1, while row 8 gives 0 and fills
            ' Barcode4. MAX keeps the single non-null value in each slot. A final group with fewer
            ' than four rows leaves its later slots NULL. Image_DB is cast because SQL Server
            ' cannot aggregate the image type.
            da.SelectCommand.CommandText = "
SELECT
  Logo_Small,	
  MAX(CASE WHEN row_num % 4 = 1 THEN [Barcode] END) AS Barcode1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [Barcode] END) AS Barcode2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [Barcode] END) AS Barcode3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [Barcode] END) AS Barcode4,
  MAX(CASE WHEN row_num % 4 = 1 THEN [Description] END) AS Description1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [Description] END) AS Description2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [Description] END) AS Description3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [Description] END) AS Description4,
  MAX(CASE WHEN row_num % 4 = 1 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image1,
  MAX(CASE WHEN row_num % 4 = 2 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image2,
  MAX(CASE WHEN row_num % 4 = 3 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image3,
  MAX(CASE WHEN row_num % 4 = 0 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image4
FROM (
  SELECT 
    [Logo_Small],
    [Barcode],
    [Description],
    [Image_DB],
    ROW_NUMBER() OVER(ORDER BY ID) AS row_num
  FROM 
    [Z_Inventory],[Display]
) AS subquery
GROUP BY 
  FLOOR((row_num - 1) / 4),Logo_Small
"
        Else
            da.SelectCommand.CommandText = "select * from Z_Inventory,Display order by Barcode asc"
        End If
        If receiver = "Images4" Then
            ' Replace changes every "CR_" in the catalogue file name to "CR_Consignment_", so a
            ' file named "CR_Catalog.rpt" loads as "CR_Consignment_Catalog.rpt".
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + Replace(Frm_Main.ds_CrystalReports.Rows(0)("Inventory_Catalog_Images"), "CR_", "CR_Consignment_"))

        Else
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + Frm_Main.ds_CrystalReports.Rows(0)("Consignment_Inventory"))

        End If

        Dim ds1 As New DataSet3()
        da.Fill(ds1, "DT_Inventory")
        objDataView = New DataView(ds1.Tables("DT_Inventory"))
        ' The catalogue layout has no totals table, so this table is filled only for the list
        ' layout.
        If receiver <> "Images4" Then
            Dim dt1 As New DataTable()

            dt1.Columns.Add("totalother", GetType(String))
            dt1.Columns.Add("totalcash", GetType(String))
            ' Column order matters here: TOTAL_QTY goes into totalother and TOTAL_AMOUNT into
            ' totalcash. Both values are read from Frm_Reports_Consignment_Inventory.
            dt1.Rows.Add(Frm_Reports_Consignment_Inventory.TOTAL_QTY, Frm_Reports_Consignment_Inventory.TOTAL_AMOUNT)
            objXrpFilter.Database.Tables("DataTableHavingTotalValuesOfCashReport").SetDataSource(dt1)
        End If
        ' The totals table gets its own source first. After that, this call binds the inventory
        ' rows to the report.
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        Me.CrystalReportViewer1.Refresh()
        Me.CrystalReportViewer1.RefreshReport()


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_Order()
        ' This path must match the folder that Export_Order builds.
        Process.Start("C:\Backoffice\Consignment\")

    End Sub

    Sub Export_Order()
        file_name_dir = "C:\" & "Backoffice\Consignment\"
        If Not Directory.Exists(file_name_dir) Then
            Directory.CreateDirectory(file_name_dir)
        End If

        ' The name carries a fourteen-digit year-to-second stamp, so exports made within the same
        ' second overwrite one another.
        file_name_dir = "C:\" & "Backoffice\Consignment\" & "PENDING_CONS_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"
        Try
            Dim CrExportOptions As ExportOptions
            Dim CrDiskFileDestinationOptions As New DiskFileDestinationOptions()
            Dim CrFormatTypeOptions As New PdfRtfWordFormatOptions()
            CrDiskFileDestinationOptions.DiskFileName = file_name_dir
            CrExportOptions = objXrpFilter.ExportOptions
            With CrExportOptions
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = CrDiskFileDestinationOptions
                .FormatOptions = CrFormatTypeOptions
            End With

            objXrpFilter.Export()
        Catch ex As Exception
            LocalizedMsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Detaching the viewer first means it no longer refers to the report while the report is
    ''' closed and disposed.
    ''' </summary>
    Private Sub Frm_Print_Consignment_Inventory_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
