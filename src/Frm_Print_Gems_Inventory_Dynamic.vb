' Shows a gem inventory report in a Crystal Reports viewer and exports it to PDF, Excel or Word
' files. On load, the SQL text held by Frm_Reports_Gem_Inventory is run into a DataSet3 table. The
' report file chosen by receiver is then loaded, and it gets two data sources: the fetched rows,
' and a one-row table of totals copied from that form's text boxes. All export handlers write the
' same loaded objXrpFilter document, so they rely on Load having run, and each leaves the written
' path in file_name_dir.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Configuration
Imports System.IO
Public Class Frm_Print_Gems_Inventory_Dynamic
    Dim con As SqlConnection
    ''' <summary>
    ''' Set by the caller before the form loads; "Listing", "Catalog", "Template2", "Template3" and
    ''' "Template4" pick the report file, and any other value loads none.
    ''' </summary>
    Public receiver As String
    Dim objDataView As DataView
    Dim objDataViewTotals As DataView
    Dim objXrpFilter As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    ''' <summary>
    ''' Holds the path of the latest export; each export routine first sets it to the folder and
    ''' then appends the file name.
    ''' </summary>
    Public file_name_dir As String
    Private Sub Frm_Print_Gems_Inventory_Dynamic_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection()
        ' The first appSettings entry is used as the connection string; the connection is never
        ' opened here because SqlDataAdapter.Fill opens and closes a closed connection itself.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)
        Dim cmd As New SqlClient.SqlDataAdapter
        cmd.SelectCommand = New SqlCommand
        cmd.SelectCommand.Connection = con
        cmd.SelectCommand.CommandText = Frm_Reports_Gem_Inventory.Print_Sql
        Dim ds_Gem_Inventory As New DataSet3
        cmd.Fill(ds_Gem_Inventory, "Gems_Inventory")
        objDataView = New DataView(ds_Gem_Inventory.Tables("Gems_Inventory"))

        If receiver = "Listing" Then
            ' Report paths are the Location value from the first row of Frm_Main.ds_CrystalReports
            ' joined to a file name with no separator, so Location must end in one.
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("Gems_Inventory"))
        ElseIf receiver = "Catalog" Then
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("Gems_Catalog"))
        ElseIf receiver = "Template2" Then
            ' Template variants reuse the Gems_Inventory file name with a digit before the
            ' extension, so Name.rpt becomes Name2.rpt; Replace changes every ".rpt" in the name.
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Replace(Frm_Main.ds_CrystalReports.Rows(0).Item("Gems_Inventory"), ".rpt", "2.rpt"))
        ElseIf receiver = "Template3" Then
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Replace(Frm_Main.ds_CrystalReports.Rows(0).Item("Gems_Inventory"), ".rpt", "3.rpt"))
        ElseIf receiver = "Template4" Then
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Replace(Frm_Main.ds_CrystalReports.Rows(0).Item("Gems_Inventory"), ".rpt", "4.rpt"))
        End If

        objXrpFilter.SetDataSource(objDataView)

        ' Totals are the displayed text of the source form's boxes, not recomputed from the
        ' fetched rows, so the report shows whatever that form last displayed.
        Dim totalCarats As String = Frm_Reports_Gem_Inventory.T_Total_Carats.Text
        Dim totalSc_Cost_Price As String = Frm_Reports_Gem_Inventory.T_Total_Stones_Cost_Price.Text
        Dim totalGemsCount As String = Frm_Reports_Gem_Inventory.T_Total_Stones.Text
        Dim dt As New DataTable()
        dt.Columns.Add("TotalCarats", GetType(String))
        dt.Columns.Add("TotalCost", GetType(String))
        dt.Columns.Add("TotalStones", GetType(String))

        dt.Rows.Add(totalCarats, totalSc_Cost_Price, totalGemsCount)
        ' This must follow SetDataSource on the whole report, which binds the main view; it then
        ' gives the report's GemsTotals table its own single row.
        objXrpFilter.Database.Tables("GemsTotals").SetDataSource(dt)


        CrystalReportViewer1.ReportSource = objXrpFilter
        Me.CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub
    Sub Export_Report()
        file_name_dir = Frm_Main.Invoice_Directory
        If Not Directory.Exists(file_name_dir) Then
            Directory.CreateDirectory(file_name_dir)
        End If
        ' The file name is appended straight onto Invoice_Directory, so that setting needs a
        ' trailing separator; the timestamp has one-second resolution, so two exports in the same
        ' second get the same name.
        file_name_dir += "Gems_" + Now.ToString("yyyyMMddHHmmss") + ".pdf"
        objXrpFilter.ExportToDisk(ExportFormatType.PortableDocFormat, file_name_dir)
        ' Opens the folder in the shell, not the exported file.
        Process.Start(Frm_Main.Invoice_Directory)

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_Report()
    End Sub
    Public Sub Export_Report_Excel()
        ' Excel and Word exports go to this fixed folder rather than the configured invoice
        ' directory.
        file_name_dir = "C:\Backoffice\Gems_Inventory\"
        If Not Directory.Exists(file_name_dir) Then
            Directory.CreateDirectory(file_name_dir)
        End If
        file_name_dir += "Gems_Inventory_" + Now.ToString("yyyyMMddHHmmss") + ".xls"
        objXrpFilter.ExportToDisk(ExportFormatType.Excel, file_name_dir)
    End Sub
    Private Sub B_Export_Excel_Click(sender As Object, e As EventArgs) Handles B_Export_Excel.Click
        Export_Report_Excel()
        Process.Start("C:\Backoffice\Gems_Inventory\")
    End Sub

    Private Sub B_Export_Word_Click(sender As Object, e As EventArgs) Handles B_Export_Word.Click
        file_name_dir = "C:\Backoffice\Gems_Inventory\"
        If Not Directory.Exists(file_name_dir) Then
            Directory.CreateDirectory(file_name_dir)
        End If
        file_name_dir += "Gems_Inventory_" + Now.ToString("yyyyMMddHHmmss") + ".doc"
        objXrpFilter.ExportToDisk(ExportFormatType.WordForWindows, file_name_dir)
        Process.Start("C:\Backoffice\Gems_Inventory\")
    End Sub
    Private Sub Frm_Print_Gems_Inventory_Dynamic_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If objXrpFilter IsNot Nothing Then
            ' Close releases the loaded report before Dispose frees the document object itself.
            objXrpFilter.Close()
            objXrpFilter.Dispose()
        End If
    End Sub

End Class
