' Prints a repair-order report straight to the cashier printer while the form loads, then closes
' the form. Load reads Z_MO rows for the warehouse chosen on the repair-order form. It picks a
' report file from Category and receiver, binds the rows to it and prints. Callers set Category
' and receiver before showing the form.
Imports Seagull.BarTender.Print
Imports System.Data.SqlClient
Imports System.Configuration
Imports System
Imports System.ComponentModel
Imports System.Drawing.Printing


Public Class Frm_Print_MO
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_MO_QR_CODE
    Dim con As SqlConnection
    Public receiver As String
    Public Category As String
    Private Sub Frm_Print_MO_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call SyriLix.ControlCustomizer.LayoutConfigFromMain(Me)
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
        con = New SqlClient.SqlConnection
        ' The first appSettings entry is taken as the connection string, so entry order in the
        ' config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)

        Dim sqlCom As New SqlClient.SqlDataAdapter
        Dim da As New SqlClient.SqlDataAdapter

        sqlCom.SelectCommand = New SqlClient.SqlCommand
        sqlCom.SelectCommand.Connection = con
        ' With no join condition, each matching Z_MO row is paired with every Display row.
        sqlCom.SelectCommand.CommandText = "select * from Z_MO Z,Display 
            Where Z.Warehouse = @Warehouse"
        ' The warehouse comes from the combo box on the repair-order form's default instance, so
        ' that form must hold the current choice when this one loads.
        sqlCom.SelectCommand.Parameters.AddWithValue("@Warehouse", Frm_Operations_Repair_Order.CB_Warehouse.Text)
        Dim ds As New DataSet3
        sqlCom.Fill(ds, "Repairs_DS")

        objDataView = New DataView(ds.Tables("Repairs_DS"))
        objXrpFilter.SetDataSource(objDataView)
        Dim objReport As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Try

        ' Category "Repair Order" with receiver "Order Print" gives CR_MO_Order.rpt. Any other
        ' Category with any other receiver gives CR_MO_Special.rpt. Both comparisons are exact.
        If Category = "Repair Order" Then
            If receiver = "Order Print" Then
                objReport.Load(Frm_Main.Crystal_Report & "CR_MO_Order.rpt")
            Else
                objReport.Load(Frm_Main.Crystal_Report & "CR_MO.rpt")
            End If
        Else
            If receiver = "Order Print" Then
                Dim crpt As String = ""
                crpt = Frm_Main.Crystal_Report
                objReport.Load(Frm_Main.Crystal_Report & "CR_MO_Order_Special.rpt")
            Else
                objReport.Load(Frm_Main.Crystal_Report & "CR_MO_Special.rpt")
            End If

        End If


        objReport.SetDataSource(objDataView)

        objReport.Refresh()
        Dim pset As PrinterSettings = New PrinterSettings
        Dim pgset As PageSettings = New PageSettings()
        pset.PrinterName = Frm_Main.Printer_Cashier
        objReport.PrintToPrinter(pset, pgset, False)
        Finally
            objReport.Close()
            objReport.Dispose()
        End Try
        Me.Close()

    End Sub

End Class
