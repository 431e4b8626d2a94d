' Loads every row of Z_Client_PV into a DataView and prints it directly to the cashier printer
' through a freshly loaded CR_Check_Paid.rpt, closing the form once printing succeeds. If any step
' of that file-based print throws, the same rows are shown on screen instead, through the embedded
' report object that was bound before the Try.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine

Public Class Frm_Print_Check_Paid
    Dim objDataView As DataView
    ''' <summary>
    ''' Bound to the data on every load so it is ready as the on-screen fallback; the printed copy
    ''' comes from a separate ReportDocument.
    ''' </summary>
    Dim objXrpFilter As New CR_Check_Paid()
    Dim con As SqlConnection
    Public receiver As String
    Private Sub Frm_Print_Check_Paid_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        con = New SqlConnection()

        ' The first appSettings entry serves as the connection string, and Fill opens and closes
        ' the connection itself, so no explicit Open is needed.
        con.ConnectionString =ConfigurationManager.AppSettings.Get(0)

        Dim da As New SqlDataAdapter()
        Dim da1 As New SqlDataAdapter()

        da.SelectCommand = New SqlCommand
        da.SelectCommand.Connection = con
        da.SelectCommand.CommandText = "select * from Z_Client_PV "

        Dim ds As New DataSet2()
        da.Fill(ds, "Z_Client_PV")

        objDataView = New DataView(ds.Tables("Z_Client_PV"))


        objXrpFilter.SetDataSource(objDataView)

        ' Declared outside the Try as Nothing so that Finally can tell whether there is a report
        ' to close.
        Dim crTest As ReportDocument = Nothing
        Try
            crTest = New ReportDocument

            crTest.Load(Frm_Main.Crystal_Report & "CR_Check_Paid.rpt")
            crTest.SetDataSource(objDataView)

            crTest.Refresh()

            Dim printerSettings As New PrinterSettings()
            Dim pageSettings As New PageSettings()


            printerSettings.PrinterName = Frm_Main.Printer_Cashier
            crTest.PrintToPrinter(printerSettings, pageSettings, False)
            ' Finally still runs after Close, so the loaded report is released either way.
            Me.Close()

        Catch ex As Exception

            Me.CrystalReportViewer1.ReportSource = objXrpFilter
            Me.CrystalReportViewer1.Refresh()
            Me.CrystalReportViewer1.RefreshReport()

        Finally
            If crTest IsNot Nothing Then
                crTest.Close()
                crTest.Dispose()
            End If
        End Try


    End Sub
End Class
