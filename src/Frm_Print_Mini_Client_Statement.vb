' Prints a client statement to the cashier printer while the form loads, then closes the form. All
' rows of the statement tables, Display and logo are loaded with no filter, so whatever the
' statement tables hold at that moment is printed. receiver picks the report layout.
Imports Seagull.BarTender.Print
Imports System.Data.SqlClient
Imports System.Configuration
Imports System
Imports System.Drawing.Printing


Public Class Frm_Print_Mini_Client_Statement
    Dim objDataView As DataView
    Dim con As SqlConnection
    Public receiver As String
    Public Email As String
    Public file_name_dir As String
    Private Sub Frm_Print_Mini_Client_Statement_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call SyriLix.ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlClient.SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)

        Dim sqlCom As New SqlClient.SqlDataAdapter
        Dim da As New SqlClient.SqlDataAdapter

        sqlCom.SelectCommand = New SqlClient.SqlCommand
        sqlCom.SelectCommand.Connection = con
        ' With no join condition, every row of each table is combined with every row of the
        ' others. For example, 5 detail rows, 1 statement, 1 Display and 1 logo row give 5 rows.
        sqlCom.SelectCommand.CommandText = "select * from Z_Statement_Details,Z_Statement,Display,logo "
        Dim ds As New DataSet2
        sqlCom.Fill(ds, "Client_MS_DT")

        objDataView = New DataView(ds.Tables("Client_MS_DT"))

        Dim objXrpFilter As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Try
            ' receiver "Gold" selects the 995 layout; any other value, including Nothing, selects
            ' the mini layout.
            If receiver = "Gold" Then
                objXrpFilter.Load(Frm_Main.Crystal_Report & "CR_Client_Statement_995_DS.rpt")
            Else
                objXrpFilter.Load(Frm_Main.Crystal_Report & "CR_Client_Statement_Mini_New.rpt")
            End If

            objXrpFilter.SetDataSource(objDataView)

            objXrpFilter.Refresh()
            Dim pset As PrinterSettings = New PrinterSettings
            Dim pgset As PageSettings = New PageSettings()
            pset.PrinterName = Frm_Main.Printer_Cashier
            objXrpFilter.PrintToPrinter(pset, pgset, False)
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
            Me.Close()
        Finally
            objXrpFilter.Close()
            objXrpFilter.Dispose()
        End Try

    End Sub

End Class
