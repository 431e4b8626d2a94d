' Displays one supplier purchase, with its lines and supplier, for the purchase ID in WS_ID, and
' exports it to PDF on request. Load fills a table and loads the report file from the location in
' the first row of Frm_Main.ds_CrystalReports. It then binds the rows and shows the report. The
' export button writes that same loaded report to disk, and FormClosed detaches the viewer before
' disposing the report.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Configuration
Imports System.IO

Public Class Frm_Print_Purchase_From_Supplier_Detailed
    Dim objDataView As DataView
    Private objXrpFilter As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim con As SqlConnection

    Public receiver As String
    Public WS_ID As String
    Private File_name_Dir As String

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'EXPORT to PDF
        File_name_Dir = Frm_Main.Invoice_Directory
        If Not Directory.Exists(File_name_Dir) Then
            Directory.CreateDirectory(File_name_Dir)
        End If

        File_name_Dir += "Supplier_PO_" + Now.ToString("yyyyMMddHHmmss") + ".pdf"

        ' Exports the report loaded in Load, with its data already bound.
        objXrpFilter.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, File_name_Dir)
        ' Opens the invoice folder rather than the new file.
        System.Diagnostics.Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    Private Sub Frm_Print_Purchase_From_Supplier_Detailed_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        SyriLix.ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection()
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim DA, da2 As New SqlDataAdapter

        DA.SelectCommand = New SqlCommand
        DA.SelectCommand.Connection = con

        ' Display has no join condition, so rows repeat once for every Display row, and select *
        ' returns the columns of all four tables.
        DA.SelectCommand.CommandText = "select * from Supplier_Purchase_Details WD,Supplier_Purchase_Main WM,Suppliers C ,Display 
            Where C.ID=WM.S_ID and WD.WS_ID=WM.ID and WM.ID=@WS_ID
            "
        DA.SelectCommand.Parameters.AddWithValue("@WS_ID", If(WS_ID, ""))


        Dim ds4 As New DataSet3

        DA.Fill(ds4, "WholeSale")
        objDataView = New DataView(ds4.Tables("WholeSale"))
        Dim objXrpFilter1 As New ReportDocument
        ' Reads the Location column of the first row. The file name is appended directly, so the
        ' location must end with a separator.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_Purchase_Supplier_Details.rpt")
        objXrpFilter.SetDataSource(objDataView)

        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()

        CrystalReportViewer1.RefreshReport()



    End Sub

    Private Sub Frm_Print_Purchase_From_Supplier_Detailed_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is detached first so that it holds no reference to the report once that
        ' report is disposed.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
