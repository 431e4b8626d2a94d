' Shows a Crystal Reports printout of the Diamonds_Sales_Template rows whose Entry_Date_Time
' equals the value set on the form before it loads, and can export a printout to PDF. On load a
' parameterized query fills a DataView. One of three report layouts is picked from the CB_CARD and
' CB_CARD_PRICE check boxes on Frm_Operations_Diamonds_Sales_Simple_Form and bound to the viewer.
' Button1 exports the layout named by Reicever_Print into Frm_Main.Invoice_Directory and opens
' that folder, so callers set Entry_Date_Time and Reicever_Print before showing the form.
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Print_Diamonds_Sales_Template
    Dim objDataView As DataView
    ''' <summary>
    ''' Each of the three report instances is created once with the form, and only the one chosen on
    ''' load is given a data source.
    ''' </summary>
    Dim objXrpFilter As CR_Diamonds_Sales_Template = New CR_Diamonds_Sales_Template
    Dim objXrpFilter_Card As CR_Diamonds_Sales_Template_Card = New CR_Diamonds_Sales_Template_Card
    Dim objXrpFilter_Card_Price As CR_Diamonds_Sales_Template_Card_Price = New CR_Diamonds_Sales_Template_Card_Price
    Dim con As SqlConnection


    Public receiver As String
    Public Entry_Date_Time As String
    Public Reicever_Print As String

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_Invoice()
        ' Opening the folder runs after the export, so an export that throws never reaches this
        ' line.
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    Sub Export_Invoice()
        ''create directory if not exists
        Dim directory As String = Frm_Main.Invoice_Directory
        ' The folder is created first so ExportToDisk has a destination on a fresh machine.
        If IO.Directory.Exists(directory) = False Then
            IO.Directory.CreateDirectory(directory)
        End If

        ''start export
        Dim invoice_name As String = directory + "Cert_" + Now.ToString("yyyyMMddHHmmss") + ".pdf"
        ' invoice_name is plain concatenation, so Invoice_Directory needs a trailing separator,
        ' and the file is Cert_ plus a 14-digit yyyyMMddHHmmss stamp. The check matches only the
        ' exact strings "Card Price" and "Card", and any other value, Nothing included, exports
        ' the standard template.
        If Reicever_Print = "Card Price" Then
            objXrpFilter_Card_Price.ExportToDisk(ExportFormatType.PortableDocFormat, invoice_name)
        ElseIf Reicever_Print = "Card" Then
            objXrpFilter_Card.ExportToDisk(ExportFormatType.PortableDocFormat, invoice_name)
        Else
            objXrpFilter.ExportToDisk(ExportFormatType.PortableDocFormat, invoice_name)
        End If

    End Sub

    Private Sub Frm_Print_Diamonds_Sales_Template_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlClient.SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim adp = New SqlClient.SqlDataAdapter
        adp.SelectCommand = New SqlClient.SqlCommand
        With adp.SelectCommand
            .Connection = con

            ' Barcode is wrapped in asterisks, the start and stop characters Code 39 barcode fonts
            ' draw. A NULL Barcode makes the whole expression NULL.
            .CommandText = "select  ID, Entry_Date, Entry_Date_Time, Client_Name, Mobile, Description, Weight, Gold_Karat, Diamond_Weight, Price, Notes, Delete_Flag, Status, File_Name, File_Directory, '*'+Barcode+'*' as [Barcode]
            FROM     Diamonds_Sales_Template  where Entry_Date_Time=@Entry_Date_Time "
            ' An unset Entry_Date_Time is sent as an empty string, so the query still runs and
            ' simply matches no rows.
            .Parameters.AddWithValue("@Entry_Date_Time", If(Entry_Date_Time, ""))

        End With

        Dim ds As New DataSet1
        ' Fill opens and closes the closed connection itself, and the table name given here is the
        ' one read back on the next line.
        adp.Fill(ds, "Diamonds_Sales_Template1")

        objDataView = New DataView(ds.Tables("Diamonds_Sales_Template1"))


        ' CB_CARD is tested first, so when both boxes are checked the card layout wins.
        If Frm_Operations_Diamonds_Sales_Simple_Form.CB_CARD.Checked Then
            objXrpFilter_Card.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_Card
        ElseIf Frm_Operations_Diamonds_Sales_Simple_Form.CB_CARD_PRICE.Checked Then
            objXrpFilter_Card_Price.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_Card_Price
        Else
            objXrpFilter.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter
        End If

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

End Class
