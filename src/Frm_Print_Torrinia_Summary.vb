' Builds a summary report from CR_Torrinia_Summary.rpt. Its main data comes from running the SQL
' text held in Frm_Reports_Torrinia_Summary.Sql_Loss, and a one-row totals table, built from that
' form's textboxes, feeds the report table ProdTotals. A button exports the shown report to PDF in
' the Export_Invoice folder and opens that folder. FormClosed detaches the report from the viewer
' before disposing it.
Imports System.Data.SqlClient
Imports System.Configuration
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class Frm_Print_Torrinia_Summary

    Dim objDataView As DataView
    Dim objXrpFilter As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim con As SqlConnection

    Private Sub Frm_Print_Torrinia_Summary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlClient.SqlConnection
        ' Uses the first appSettings entry by position, as the invoice form does.
        con.ConnectionString = System.Configuration.ConfigurationSettings.AppSettings(0)

        Dim Da As New SqlDataAdapter
        Dim Da_2 As New SqlDataAdapter

        Da.SelectCommand = New SqlCommand

        Da.SelectCommand.Connection = con

        Dim Ds As New DataSet1

        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_Torrinia_Summary.rpt")


        ' The SQL text is taken as is from the other form, with no parameters added here.
        Da.SelectCommand.CommandText = Frm_Reports_Torrinia_Summary.Sql_Loss

        Da.Fill(Ds, "Production_Loss")
        objDataView = New DataView(Ds.Tables("Production_Loss"))

        ' Total --------------------------------------------------------

        Dim Stock As String = Frm_Reports_Torrinia_Summary.T_Gold_Stock.Text
        ' These two have no type given, so they are inferred from the textbox Text values.
        Dim PO_Pendingw = Frm_Reports_Torrinia_Summary.T_PO_Pending_Weight.Text
        Dim PO_Finishedw = Frm_Reports_Torrinia_Summary.T_PO_Finished_Weight.Text
        Dim TotalLoss As String = Frm_Reports_Torrinia_Summary.T_Total_Loss_Amount.Text
        Dim Total As String = Frm_Reports_Torrinia_Summary.T_Total_Net_Weight.Text

        ' Creating a Data Table from the textboxs ----------------------
        Dim Total_DataTable As New DataTable
        Total_DataTable.Columns.Add("StockWeight", GetType(Double))
        Total_DataTable.Columns.Add("POPending", GetType(Double))
        Total_DataTable.Columns.Add("POFinished", GetType(Double))
        Total_DataTable.Columns.Add("TotalLoss", GetType(Double))
        Total_DataTable.Columns.Add("Total Net Weight", GetType(Double))
        ' Values go in by column position as strings, and the table converts them to Double;
        ' non-numeric or empty text makes Add throw, while "12.5" is stored as 12.5.
        Total_DataTable.Rows.Add(Stock, PO_Pendingw, PO_Finishedw, TotalLoss, Total)


        ' "ProdTotals" must exist as a table in CR_Torrinia_Summary.rpt, or this lookup fails.
        objXrpFilter.Database.Tables("ProdTotals").SetDataSource(Total_DataTable)

        ' --------------------------------------------------------------

        objXrpFilter.SetDataSource(objDataView) 'send the data to a report object

        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    Sub Export_To_PDF()

        ' The setting must end with a separator because the file name is appended directly.
        Dim file_name_dir = ConfigurationManager.AppSettings.Get("Export_Invoice")

        If Not IO.Directory.Exists(file_name_dir) Then
            IO.Directory.CreateDirectory(file_name_dir)
        End If

        file_name_dir = file_name_dir + "Report_" + Now.ToString("yyyyMMddHHmmss") + ".pdf"

        'Export the report
        Try
            Dim oEfo As ExportOptions
            Dim oDfd As New DiskFileDestinationOptions
            Dim ReportFormatOptions As New PdfRtfWordFormatOptions
            oDfd.DiskFileName = file_name_dir
            oEfo = objXrpFilter.ExportOptions

            With oEfo
                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                .DestinationOptions = oDfd
                .FormatOptions = ReportFormatOptions
            End With

            ' Errors are shown in a message box and not rethrown, so Button1 still opens the
            ' folder when the export fails.
            objXrpFilter.Export()
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Export_To_PDF()
        Process.Start(ConfigurationManager.AppSettings.Get("Export_Invoice"))
    End Sub

    Private Sub Frm_Print_Torrinia_Summary_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is cleared first so it no longer refers to the report being closed.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub

End Class
