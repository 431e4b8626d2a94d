' Loads one production transaction joined with its supplier, scaling the weight columns by the
' stock type chosen on the production dashboard, and prints it to the cashier printer from a
' Crystal report file. If loading or printing that file fails, the same data is shown in the
' form's viewer instead. Callers set receiver and ID before the form loads, because Load reads
' both. The query result feeds two report objects: the embedded CR_PROD_Transactions instance,
' kept for the preview fallback, and a ReportDocument loaded from disk for printing.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Configuration
Imports System.ComponentModel

Public Class Frm_Print_Prod_Transactions
    ''' <summary>
    ''' View over the filled table, bound both to the printed report and to the fallback preview
    ''' report.
    ''' </summary>
    Dim objDataView As DataView
    ''' <summary>
    ''' Gets its data source on every load but reaches the viewer only when the Try block below
    ''' fails.
    ''' </summary>
    Dim objXrpFilter As New CR_PROD_Transactions
    Dim con As SqlConnection
    ''' <summary>
    ''' Set by the caller before the form loads; the value "Production Module2" selects the unscaled
    ''' query whatever the dashboard shows.
    ''' </summary>
    Public receiver As String
    ''' <summary>
    ''' Matched against PT.ID; set by the caller before the form loads.
    ''' </summary>
    Public ID As String

    Private Sub Frm_Print_Prod_Transactions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        con = New SqlConnection
        ' The first appSettings entry is used as the connection string; Fill opens and closes the
        ' connection itself.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim DA As New SqlDataAdapter
        Dim DA2 As New SqlDataAdapter
        DA.SelectCommand = New SqlCommand
        DA.SelectCommand.Connection = con
        ' "Production Module2" gets the stored values unscaled, and so does a dashboard karat not
        ' listed below (Silver, Platinum or none); the listed karats scale them.
        If receiver = "Production Module2" Then
            DA.SelectCommand.CommandText = "select * from 
            Production_Transactions PT, Suppliers S where S.ID=PT.S_ID and PT.ID=@ID  "
        ElseIf Frm_Operations_Production_Dashboard.CB_S_Stock_Type.Text = "18K" Then
            ' Each karat branch multiplies In, Out and Loss_Value by 995 and divides by that
            ' karat's own factor. For 18K a stored In of 750 comes back as 750*995/750 = 995; the
            ' other columns pass through unchanged.
            DA.SelectCommand.CommandText = "select Entry_Date, Description, [In]*995/750 as [In], Out*995/750  as [Out], 
            Last_Modified, Modified_By, Loss_Type, Loss_Value*995/750 as [Loss_Value]
               ,S.* from Production_Transactions PT, Suppliers S where S.ID=PT.S_ID and PT.ID=@ID  "
        ElseIf Frm_Operations_Production_Dashboard.CB_S_Stock_Type.Text = "14K" Then
            DA.SelectCommand.CommandText = "select Entry_Date, Description, [In]*995/585 as [In], Out*995/585 as [Out], 
            Last_Modified, Modified_By, Loss_Type, Loss_Value*995/585  as [Loss_Value]
               ,S.* from Production_Transactions PT, Suppliers S where S.ID=PT.S_ID and PT.ID=@ID  "
        ElseIf Frm_Operations_Production_Dashboard.CB_S_Stock_Type.Text = "21K" Then
            DA.SelectCommand.CommandText = "select Entry_Date, Description, [In]*995/875 as [In], Out*995/875 as [Out], 
            Last_Modified, Modified_By, Loss_Type, Loss_Value*995/875  as [Loss_Value]
               ,S.* from Production_Transactions PT, Suppliers S where S.ID=PT.S_ID and PT.ID=@ID  "

        ElseIf Frm_Operations_Production_Dashboard.CB_S_Stock_Type.Text = "22K" Then
            DA.SelectCommand.CommandText = "select Entry_Date, Description, [In]*995/917 as [In], Out*995/917 as [Out], 
            Last_Modified, Modified_By, Loss_Type, Loss_Value*995/917  as [Loss_Value]
               ,S.* from Production_Transactions PT, Suppliers S where S.ID=PT.S_ID and PT.ID=@ID  "

        ElseIf Frm_Operations_Production_Dashboard.CB_S_Stock_Type.Text = "24K" Then
            ' Here the divisor is 999.99, so a stored 100 comes back as about 99.5.
            DA.SelectCommand.CommandText = "select Entry_Date, Description, [In]*995/999.99 as [In], Out*995/999.99 as [Out], 
            Last_Modified, Modified_By, Loss_Type, Loss_Value*995/999.99  as [Loss_Value]
               ,S.* from Production_Transactions PT, Suppliers S where S.ID=PT.S_ID and PT.ID=@ID  "
        ElseIf Frm_Operations_Production_Dashboard.CB_S_Stock_Type.Text = "9K" Then
            DA.SelectCommand.CommandText = "select Entry_Date, Description, [In]*995/375 as [In], Out*995/375 as [Out], 
            Last_Modified, Modified_By, Loss_Type, Loss_Value*995/375  as [Loss_Value]
               ,S.* from Production_Transactions PT, Suppliers S where S.ID=PT.S_ID and PT.ID=@ID  "
        Else
            DA.SelectCommand.CommandText = "select * from 
            Production_Transactions PT, Suppliers S where S.ID=PT.S_ID and PT.ID=@ID  "
        End If
        ' Nothing becomes an empty string so the parameter always carries a value.
        DA.SelectCommand.Parameters.AddWithValue("@ID", If(ID, String.Empty))
        Dim DS As New DataSet2
        ' Fill runs before the Try, so a query error is not caught by the preview fallback below.
        DA.Fill(DS, "Z_Prod_Transactions")
        objDataView = New DataView(DS.Tables("Z_Prod_Transactions"))
        objXrpFilter.SetDataSource(objDataView)
        Dim myReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' Anything thrown while loading the .rpt file, binding data or printing lands in the
        ' Catch, which leaves the form open with the embedded report instead.
        Try
            ' Crystal_Report is joined to the file name with no separator added, so it must end
            ' with one.
            myReportDocument.Load(Frm_Main.Crystal_Report & "CR_PROD_Transactions.rpt")
            myReportDocument.SetDataSource(objDataView)
            myReportDocument.Refresh()
            Dim PrinterSetting As New System.Drawing.Printing.PrinterSettings
            Dim PageSetting As New System.Drawing.Printing.PageSettings
            PrinterSetting.PrinterName = Frm_Main.Printer_Cashier
            myReportDocument.PrintToPrinter(PrinterSetting, PageSetting, False)
            myReportDocument.Close()
            myReportDocument.Dispose()
            myReportDocument.Close()
            myReportDocument.Dispose()
            CrystalReportViewer1.ReportSource = Nothing
            CrystalReportViewer1.Refresh()
            ' On a successful print the form closes, so the viewer is never shown.
            Me.Close()
        Catch
            myReportDocument.Close()
            myReportDocument.Dispose()
            ' Fallback preview uses the embedded report, which already holds objDataView from
            ' before the Try.
            CrystalReportViewer1.ReportSource = objXrpFilter
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
        End Try

    End Sub
End Class
