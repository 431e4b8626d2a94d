' Shows one supplier wholesale transaction as a Crystal report and lets the user save it as a PDF
' in the invoice folder. Load reads the transaction's undeleted detail lines together with
' supplier balances and display header data, binds them to the report document and hands that
' document to the viewer. The export button then writes the same document to disk, so it relies on
' Load having completed. On close the viewer is detached before the document is released.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Public Class Frm_Print_Supplier_WholeSale
    Dim objDataView As DataView
    Dim objXrpFilter As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim con As SqlConnection
    Public receiver As String
    ''' <summary>
    ''' The caller sets WS_ID before showing the form to pick the transaction; a Nothing value is
    ''' sent as an empty string.
    ''' </summary>
    Public WS_ID As String
    Dim file_name_dir As String
    ''' <summary>
    ''' The file name carries a yyyyMMddHHmmss stamp rather than any ID, so two exports in the same
    ''' second target the same path. The folder is opened even when the export fails.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        file_name_dir = Frm_Main.Invoice_Directory
        If Not System.IO.Directory.Exists(file_name_dir) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If
        file_name_dir += "Supplier_Purchase_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"
        Try
            Dim CrExportOptions As ExportOptions
            Dim CrDiskFileDestinationOptions As New DiskFileDestinationOptions()
            Dim CrFormatTypeOptions As New PdfRtfWordFormatOptions()
            With CrDiskFileDestinationOptions
                .DiskFileName = file_name_dir
            End With
            CrExportOptions = objXrpFilter.ExportOptions
            With CrExportOptions
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = CrDiskFileDestinationOptions
                .FormatOptions = CrFormatTypeOptions
            End With
            objXrpFilter.Export()
        Catch ex As Exception
            LocalizedMsgBox(ex.ToString())
        End Try
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    Private Sub Frm_Print_Supplier_WholeSale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Apply language, layout, and hover translations consistently
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is taken from the first appSettings entry by position, so the
        ' order of entries in the config file matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)
        Dim adp As New SqlDataAdapter
        Dim adp2 As New SqlDataAdapter
        adp.SelectCommand = New SqlCommand
        adp.SelectCommand.Connection = con

        ' Display has no join condition, so each Display row is paired with every detail row to
        ' supply the logos and header lines. The main totals are aliased TOTAL_MONEY and
        ' TOTAL_GOLD so they do not clash with the detail Total_Labor column, and rows whose
        ' Delete_Flag is not '0' are left out.
        adp.SelectCommand.CommandText = "SELECT WholeSale_Details.Description, WholeSale_Details.Stock_Type, WholeSale_Details.Weight, WholeSale_Details.Weight_995, WholeSale_Details.Labor, WholeSale_Details.Total_Labor, WholeSale_Details.Stone_Type, 
                  WholeSale_Details.Transaction_Type, WholeSale_Details.Gold_Factor, WholeSale_Details.loss, WholeSale_Main.ID, WholeSale_Main.Total_Labor AS TOTAL_MONEY, WholeSale_Main.Total_Weight AS TOTAL_GOLD, Display.Logo_Small, 
                  Display.Logo_Big, Display.Line1, Display.Line2, Display.Line3, Display.Consignment_Line1, Display.Consignment_Line2, Suppliers.Name, Suppliers.Account_Balance, Suppliers.Mobile, Suppliers.Email, Suppliers.Address, 
                  Suppliers.Account_Balance_Gold,  WholeSale_Main.Entry_Date,
               WholeSale_Main.Balance_Before, WholeSale_Main.Balance_Before_Gold,  
WholeSale_Main.Balance_After, WholeSale_Main.Balance_After_Gold
from WholeSale_Details ,WholeSale_Main ,Suppliers  ,Display 
            Where Suppliers.ID=WholeSale_Main.C_ID and WholeSale_Details.WS_ID=WholeSale_Main.ID
and WholeSale_Main.ID=@WS_ID and WholeSale_Details.Delete_Flag='0'

            "
        adp.SelectCommand.Parameters.AddWithValue("@WS_ID", If(WS_ID, ""))

        Dim ds1 As New DataSet3
        adp.Fill(ds1, "WholeSale")

        objDataView = New DataView(ds1.Tables("WholeSale"))
        ' Location must end with a path separator, because the report file name is appended to it
        ' directly.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_Supplier_WholeSale.rpt")
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    Private Sub Frm_Print_Supplier_WholeSale_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is detached first so that it no longer refers to the document when Close and
        ' Dispose release it.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
