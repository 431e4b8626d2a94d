' Shows one supplier payment voucher using a layout file named in settings instead of a compiled
' report, and can export it to PDF. Load reads the voucher rows for Frm_Main.Counter, loads the
' layout, binds the data and shows it. Button1 exports that same report object to the invoice
' folder and then opens the folder. Closing the form detaches and disposes the report.
Imports System.Configuration
Imports System.IO
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Public Class Frm_Print_Supplier_PV_A4_Dynamic
    Public Email As String
    Public receiver As String
    Private file_name_dir As String

    Dim objDataView As DataView
    ''' <summary>
    ''' This holds no layout until Load reads one into it, and Export_RV depends on that having
    ''' happened.
    ''' </summary>
    Dim objXrpFilter As New ReportDocument
    Private con As SqlConnection
    Private Sub Frm_Print_Supplier_PV_A4_Dynamic_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection

        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


        Dim dataAdapter As New SqlDataAdapter
        Dim dataAdapter1 As New SqlDataAdapter

        dataAdapter.SelectCommand = New SqlCommand
        dataAdapter.SelectCommand.Connection = con

        ' The header and detail tables are each filtered by the same counter, which yields every
        ' pairing of that voucher's header and detail rows.
        dataAdapter.SelectCommand.CommandText = "select * from Z_Receipt_Manager Z,Z_Receipt_Details_Manager ZZ
                  where Z.Counter=@Counter and ZZ.Counter=@Counter "
        dataAdapter.SelectCommand.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))


        Dim dataSet As New DataSet2

        dataAdapter.Fill(dataSet, "PV_cashier_DT")
        objDataView = New DataView(dataSet.Tables("PV_cashier_DT"))

        ' The path is the Location column joined directly to Supplier_PV from the first settings
        ' row, so Location has to end with a separator.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + Frm_Main.ds_CrystalReports.Rows(0)("Supplier_PV"))
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_RV()
        ' This runs even if the export failed, because Export_RV catches and reports its own
        ' exceptions.
        System.Diagnostics.Process.Start(Frm_Main.Invoice_Directory)
    End Sub
    Sub Export_RV()
        file_name_dir = Frm_Main.Invoice_Directory
        If (Not System.IO.Directory.Exists(file_name_dir)) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If
        ' The result is the directory, then PV_, then a 14-digit stamp down to the second, so
        ' exports within one second share a name.
        file_name_dir += "PV_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"

        Try
            Dim CrExportOptions As ExportOptions
            Dim CrDiskFileDestinationOptions As New _
            DiskFileDestinationOptions()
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
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub Frm_Print_Supplier_PV_A4_Dynamic_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub

End Class
