' Shows an expense payment voucher in a Crystal Reports viewer and exports it to PDF. On load it
' reads the receipt header and detail rows for Frm_Main.Counter, loads the report file named in
' Frm_Main.ds_CrystalReports and binds the rows to it. Load, export and close all share the
' objXrpFilter document, so export works only after load.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Print_Account_PV_A4_Dynamic
    Public Email As String
    Public receiver As String
    Dim file_name_dir As String
    Dim objDataView As DataView
    Dim objXrpFilter As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Private con As SqlConnection
    Private Sub Frm_Print_Account_PV_A4_Dynamic_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'REQUIRED DO NOT TOUCH OR CHANGE--------------------
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        'END required do not touch or change------------------------------



        con = New SqlConnection()
        ' The first appSettings entry is used as the connection string, so its position in the
        ' config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim StockAdapter As New SqlDataAdapter()
        Dim daStock As New SqlDataAdapter
        StockAdapter.SelectCommand = New SqlCommand()
        StockAdapter.SelectCommand.Connection = con


        StockAdapter.SelectCommand.CommandText = "select * from 
                        Z_Receipt_Manager Z,Z_Receipt_Details_Manager ZZ
                    Where Z.Counter=@Counter and ZZ.Counter=@Counter 
                    "
        ' Both tables are filtered by the same @Counter value, so each header row is paired with
        ' each detail row for that counter.
        StockAdapter.SelectCommand.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        Dim dsStock As New DataSet2
        ' Fill opens and closes the connection itself, so con is never opened here.
        StockAdapter.Fill(dsStock, "PV_cashier_DT")
        objDataView = New DataView(dsStock.Tables("PV_cashier_DT"))
        ' The path is Location plus Expense_PV from the first row, so that table needs at least
        ' one row and Location must end with a separator.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + Frm_Main.ds_CrystalReports.Rows(0)("Expense_PV"))
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        Me.CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Export_RV()
        System.Diagnostics.Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    Sub Export_RV()
        file_name_dir = Frm_Main.Invoice_Directory
        If Not System.IO.Directory.Exists(file_name_dir) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If
        ' The time is stamped to the second as 14 digits, and the name is appended with no
        ' separator, so Invoice_Directory must end with one.
        file_name_dir += "EXPV_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"
        Try
            Dim DiskOpts As New CrystalDecisions.Shared.DiskFileDestinationOptions
            Dim objFTypeOpts As New CrystalDecisions.Shared.PdfRtfWordFormatOptions
            DiskOpts.DiskFileName = file_name_dir
            With objXrpFilter.ExportOptions
                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                .DestinationOptions = DiskOpts
                .FormatOptions = objFTypeOpts
            End With
            objXrpFilter.Export()
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub Frm_Print_Account_PV_A4_Dynamic_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is detached first so it no longer points at the document being closed and
        ' disposed.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub

End Class
