' Shows one sales-return receipt in a Crystal Reports viewer and can export it to PDF. Load reads
' the header and detail rows for the receipt whose counter is in Frm_Main.Counter. It binds them
' to a layout file whose path comes from Frm_Main.ds_CrystalReports and shows the result. Button1
' exports that same loaded report object, so it relies on Load having run, and closing the form
' disposes it.
Imports System.Configuration
Imports System.IO
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Public Class Frm_Print_Sales_Return
    Dim objDataView As DataView
    Dim objXrpFilter As New ReportDocument
    Private con As SqlConnection
    Public receiver As String
    Public frm As String
    Dim sql As String
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private file_name_dir As String
    Private Sub Frm_Print_Sales_Return_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection

        ' The connection string is the first appSettings entry, taken by position rather than by
        ' key, so reordering the config file changes which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


        Dim dataAdapter As New SqlDataAdapter
        Dim dataAdapter1 As New SqlDataAdapter

        dataAdapter.SelectCommand = New SqlCommand
        dataAdapter.SelectCommand.Connection = con

        dataAdapter.SelectCommand.CommandText = "Select * From Z_Receipt Z ,
            Z_Receipt_Details ZZ,Display where
                Z.Counter=ZZ.Counter and
            Z.Counter=@Counter "
        ' A Nothing counter is sent as an empty string, so the parameter always carries a value.
        dataAdapter.SelectCommand.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))

        Dim dataSet As New DataSet3

        dataAdapter.Fill(dataSet, "SalesReturn")
        objDataView = New DataView(dataSet.Tables("SalesReturn"))
        ' The path is the Location column followed directly by Return_Order from the first
        ' settings row, with no separator added, so Location must end with one.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + Frm_Main.ds_CrystalReports.Rows(0)("Return_Order"))
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub Frm_Print_Sales_Return_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Export_Return()
        ' The folder opens even when the export failed, because Export_Return catches and reports
        ' its own exceptions.
        System.Diagnostics.Process.Start(Frm_Main.Invoice_Directory)
    End Sub
    Sub Export_Return()
        file_name_dir = Frm_Main.Invoice_Directory
        If (Not System.IO.Directory.Exists(file_name_dir)) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If
        ' The file name is the directory, then Return_, then a 14-digit stamp from year to second.
        ' The directory is used as is, so it needs a trailing separator, and two exports in the
        ' same second get the same name.
        file_name_dir += "Return_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"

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

End Class
