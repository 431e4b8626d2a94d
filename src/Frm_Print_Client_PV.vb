' Prints one receipt for the value held in Frm_Main.Counter. Header and detail rows that share
' that counter are read into a single table and bound to the embedded report. They are then sent
' to the cashier printer through a ReportDocument loaded from the report folder. Success closes
' the form, and any failure falls back to showing the embedded report in the viewer.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine

Public Class Frm_Print_Client_PV
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Client_PV_DS()
    Dim con As SqlConnection

    Public receiver As String

    Private Sub Frm_Print_Client_PV_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        con = New SqlConnection()

        con.ConnectionString =ConfigurationManager.AppSettings.Get(0)

        Dim da As New SqlDataAdapter()
        Dim da1 As New SqlDataAdapter()
        da.SelectCommand = New SqlCommand
        da.SelectCommand.Connection = con
        ' The comma join, with both sides filtered to the same counter, pairs every header row
        ' with every detail row of that receipt. For example, one header and three detail lines
        ' give three rows.
        da.SelectCommand.CommandText = "select * from Z_Receipt_Manager Z ,Z_Receipt_Details_Manager ZZ 
                where Z.Counter=@Counter and ZZ.Counter=@Counter "
        ' Concatenating with an empty string turns the counter into text, so the parameter is
        ' always passed as a string.
        da.SelectCommand.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)

        Dim ds As New DataSet2()
        da.Fill(ds, "Receipt_Manager_DT")
        objDataView = New DataView(ds.Tables("Receipt_Manager_DT"))
        objXrpFilter.SetDataSource(objDataView)
        Try
            Dim crTest As ReportDocument
            crTest = New ReportDocument
            ' The inner Finally closes the loaded report even when Load or printing fails, and the
            ' exception still reaches the outer Catch for the on-screen fallback.
            Try

            crTest.Load(Frm_Main.Crystal_Report & "CR_Client_PV_DS.rpt")
            crTest.SetDataSource(objDataView)

            crTest.Refresh()

            Dim printerSettings As New PrinterSettings()
            Dim pageSettings As New PageSettings()

            printerSettings.PrinterName = Frm_Main.Printer_Cashier

            crTest.PrintToPrinter(printerSettings, pageSettings, False)
            Finally
                crTest.Close()
                crTest.Dispose()
            End Try

            ' Reached only when printing returned without error.
            Me.Close()

        Catch ex As Exception
            Me.CrystalReportViewer1.ReportSource = objXrpFilter

            Me.CrystalReportViewer1.Refresh()
            Me.CrystalReportViewer1.RefreshReport()

        End Try

    End Sub

    Private Sub CR_Client_PV_DS1_InitReport(sender As Object, e As EventArgs) Handles CR_Client_PV_DS1.InitReport

    End Sub
End Class
