' Prints a manager receipt for the counter held in Frm_Main.Counter as soon as the form loads. The
' load handler fills one table from SQL, binds it to both the compiled report and a report file
' loaded from disk, and sends the file report to the cashier printer. The viewer is only filled
' when any step of that printing fails.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Configuration
Public Class Frm_Print_PV_Manager

    Dim objDataView As DataView
    ''' <summary>
    ''' Compiled report that receives the data right after the fill; it is what the viewer shows on
    ''' the fallback path.
    ''' </summary>
    Private objXrpFilter As New CR_PV_Manager_DS
    Dim con As SqlConnection

    Public receiver As String

    Private Sub Frm_Print_PV_Manager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        SyriLix.ControlCustomizer.LayoutConfigFromMain(Me)
        con = New SqlConnection()
        ' The connection string is taken by position, as the first appSettings entry, so
        ' reordering the config entries changes the database.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim DA, da2 As New SqlDataAdapter

        DA.SelectCommand = New SqlCommand
        DA.SelectCommand.Connection = con

        ' Both tables are filtered on the same counter with no other join condition, so every
        ' header row with that counter is paired with every detail row.
        DA.SelectCommand.CommandText = "select * from Z_Receipt_Manager Z,Z_Receipt_Details_Manager ZZ
                  where Z.Counter=@Counter and ZZ.Counter=@Counter "
        ' If() turns a Nothing counter into an empty string, so the parameter always carries a
        ' value.
        DA.SelectCommand.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))


        Dim ds4 As New DataSet2

        ' Fill opens and closes the connection itself. The table name must match the lookup on the
        ' next line.
        DA.Fill(ds4, "PV_cashier_DT")
        objDataView = New DataView(ds4.Tables("PV_cashier_DT"))
        objXrpFilter.SetDataSource(objDataView)
        Dim objXrpFilter1 As New ReportDocument
        Try

            ' The path is joined by plain concatenation, so Crystal_Report must end with a path
            ' separator.
            objXrpFilter1.Load(Frm_Main.Crystal_Report + "CR_PV_Manager_DS.rpt")
            objXrpFilter1.SetDataSource(objDataView)
            objXrpFilter1.Refresh()
            Dim PrinterSetting As New Printing.PrinterSettings
            Dim pageSettings As New Printing.PageSettings
            PrinterSetting.PrinterName = Frm_Main.Printer_Cashier
            objXrpFilter1.PrintToPrinter(PrinterSetting, pageSettings, False)
            objXrpFilter1.Close()
            objXrpFilter1.Dispose()
            ' Closing inside Load means a successful print never leaves the form on screen.
            Me.Close()

        Catch ex As Exception
            ' Any failure in loading, binding or printing lands here and shows the compiled
            ' report, already bound to the same data, as a preview instead.
            objXrpFilter1.Close()
            objXrpFilter1.Dispose()
            CrystalReportViewer1.ReportSource = objXrpFilter
            CrystalReportViewer1.Refresh()

            CrystalReportViewer1.RefreshReport()
        End Try


    End Sub
End Class
