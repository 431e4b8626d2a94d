' Builds a Crystal Reports audit log with product photos from the rows shown in the grid of
' Frm_Reports_Inventory_Audit_Log, and shows it in the viewer. On load, the form translates itself
' and loads the .rpt from the Location in the first row of Frm_Main.ds_CrystalReports. It then
' copies each grid row into an in-memory DataTable shaped for the report and binds that table to
' the report. The shared ReportDocument is later exported to PDF by the print button and released
' on close.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.Configuration
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.IO
Public Class Frm_Print_Audit_Log_With_Images

    Dim con As SqlConnection
    Public receiver As String
    Dim objDataView As DataView
    ''' <summary>
    ''' The single report document used by load, export and close, so export works only after load
    ''' has loaded and bound it.
    ''' </summary>
    Dim objXrpFilter As New ReportDocument

    '*****************  REPORT EXPORT PARAMETERS *****************
    Public file_name_dir As String
    Public SQLQUERY As String
    Public Email As String
    Public Gift As String

    '*****************  REPORT EXPORT TO WORD, EXCEL,...  *****************  
    Sub Export_Report()

        ' Exports always go to this fixed folder, which is created first so that ExportToDisk has
        ' a directory to write into.
        file_name_dir = "C:\Backoffice\Exports\"           'Setting retrieval folder path
        If (Not System.IO.Directory.Exists(file_name_dir)) Then          'Checking if that folder already exists
            System.IO.Directory.CreateDirectory(file_name_dir)          'if not create it
        End If

        ' After this line file_name_dir holds the full file path rather than the folder, and the
        ' timestamp to the second gives exports made in different seconds distinct names.
        file_name_dir += "Audit_Log_" + Now.ToString("yyyyMMddHHmmss") + ".pdf"      'Adding the file name and the extension
        objXrpFilter.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, file_name_dir)   'Exporting the report to PDF
        ' Opens the export folder in the shell, not the PDF itself.
        Process.Start("C:\Backoffice\Exports\")         'Directing to the folder

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click     'Print Button
        Export_Report()
    End Sub

    Private Sub Frm_Print_Audit_Log_With_Images_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' Location is joined to the file name with no separator added, so it must already end with
        ' a path separator.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + "CR_Inventory_Audit_Log_Images.rpt")   'Load Report 

        Dim count As Integer = 0
        Dim DG As DataGridView
        ' Reads the grid on the other form's default instance, so that form must be filled before
        ' this one loads.
        DG = Frm_Reports_Inventory_Audit_Log.DG

        Dim dataTable As New DataTable
        dataTable.Clear()
        ' The order of these columns matters, because Rows.Add below passes its values by
        ' position.
        dataTable.Columns.Add("Image_DB", GetType(Byte()))          'Adding Columns to the Datatable with its correct types that the CR report will read
        dataTable.Columns.Add("Barcode", GetType(String))
        dataTable.Columns.Add("Description", GetType(String))
        dataTable.Columns.Add("Entry_Date", GetType(DateTime))
        dataTable.Columns.Add("G_Weight_Gold", GetType(String))
        dataTable.Columns.Add("Supplier", GetType(String))
        dataTable.Columns.Add("Cost_Price", GetType(String))
        dataTable.Columns.Add("Warehouse", GetType(String))
        dataTable.Columns.Add("Selling_Price", GetType(String))
        dataTable.Columns.Add("Qty", GetType(String))
        dataTable.Columns.Add("Remarks", GetType(String))
        dataTable.Columns.Add("Employee", GetType(String))
        dataTable.Columns.Add("Inventory_Wt_A", GetType(String))
        dataTable.Columns.Add("Inventory_Wt_B", GetType(String))
        dataTable.Columns.Add("Stock_Qty", GetType(String))

        ' Reading stops at the first row whose Barcode cell is Nothing, such as the grid's blank
        ' new row. Every other cell below is read with .Value.ToString, so those cells must not be
        ' Nothing.
        Do While count < DG.Rows.Count AndAlso DG.Rows(count).Cells("Barcode").Value IsNot Nothing     'Read and count untill last entry in the datagridview
            Dim Barcode As String = DG.Rows(count).Cells("Barcode").Value.ToString                                     'Setting variable Barcode = the value read from the datagridview for barcode column
            Dim Description As String = DG.Rows(count).Cells("Description").Value.ToString
            Dim Entry_Date As DateTime = Convert.ToDateTime(DG.Rows(count).Cells("Entry_Date").Value)
            Dim G_Weight_Gold As String = DG.Rows(count).Cells("G_Weight_Gold").Value.ToString
            ' Some grid column names differ from the table's: Client/Supplier fills Supplier, and
            ' Inventory Qty fills Stock_Qty.
            Dim Supplier As String = DG.Rows(count).Cells("Client/Supplier").Value.ToString
            Dim Cost_Price As String = DG.Rows(count).Cells("Cost_Price").Value.ToString
            Dim Warehouse As String = DG.Rows(count).Cells("Warehouse").Value.ToString
            Dim Selling_Price As String = DG.Rows(count).Cells("Selling_Price").Value.ToString
            Dim Qty As String = DG.Rows(count).Cells("Qty").Value.ToString
            Dim Remarks As String = DG.Rows(count).Cells("Remarks").Value.ToString
            Dim Employee As String = DG.Rows(count).Cells("Employee").Value.ToString
            Dim Inventory_Wt_A As String = DG.Rows(count).Cells("Inventory Wt A").Value.ToString
            Dim Inventory_Wt_B As String = DG.Rows(count).Cells("Inventory Wt B").Value.ToString
            Dim Stock_Qty As String = DG.Rows(count).Cells("Inventory Qty").Value.ToString

            Dim IMG As Byte()

            ' If the cell cannot be read as Byte(), or the bytes do not decode as an image,
            ' control goes to the Catch, and the row is added with no image.
            Try
                'Retrieving photos from the grid
                IMG = DG.Item("Image_DB", count).Value
                Dim bmp As Bitmap = Nothing

                If IMG IsNot Nothing AndAlso IMG.Length > 0 Then
                    Using ms As New MemoryStream(IMG)
                        bmp = New Bitmap(ms)
                    End Using
                End If

                ' The previous preview image is disposed only after it is replaced, so PB_TEMP
                ' never shows a disposed image across rows.
                Dim oldBmp As Image = PB_TEMP.BackgroundImage
                PB_TEMP.BackgroundImage = bmp
                If oldBmp IsNot Nothing Then oldBmp.Dispose()
                PB_TEMP.BackgroundImageLayout = ImageLayout.Stretch

            Catch ex As Exception
                'If a product was scan with an approved photo that was not uploaded
                Dim oldImg As Image = PB_TEMP.BackgroundImage
                PB_TEMP.BackgroundImage = Nothing
                If oldImg IsNot Nothing Then oldImg.Dispose()
                IMG = Nothing

            End Try

            dataTable.Rows.Add(IMG, Barcode, Description, Entry_Date, G_Weight_Gold, Supplier, Cost_Price, Warehouse, Selling_Price, Qty, Remarks, Employee, Inventory_Wt_A, Inventory_Wt_B, Stock_Qty)         'Adding row to the datatable
            count = count + 1
        Loop

        ' This name must match the table defined inside the .rpt, or the report gets no data.
        objXrpFilter.Database.Tables("Inventory_Audit_Log_Images").SetDataSource(dataTable)            'Set datatable variable as report data source
        CrystalReportViewer1.ReportSource = objXrpFilter                         'Set the report as the Crystal Report Viewer source
        CrystalReportViewer1.Refresh()                                           'Refresh
        CrystalReportViewer1.RefreshReport()                                    'Refresh report
    End Sub

    Private Sub Frm_Print_Audit_Log_With_Images_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The viewer is detached first so that it no longer points at the document being closed
        ' and disposed.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
